' Filters the item catalog in the shared Items array by typed words, a create-date range,
' recent-photography markers, an images-only marker or a missing-ASIN check, and later undoes that
' filter. Button8 lets the user type words, while Button9, Button2 with Button10, and Button11 put
' a token in Searchbox and bring up SearchOn. SearchOn_Click backs Items up into SearchText,
' gathers matches in Work, writes each to Searchbox.idx under Path, then refills Items with the
' matches from index 1 and sets Search to 1. SearchOff_Click must follow a search: it deletes that
' file, copies SearchText back into Items and sets Search to 0.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Folder prefix for Searchbox.idx; the file name is appended with no separator, so the value
    ''' must end with one.
    ''' </summary>
    Public Path As String

    Friend WithEvents SearchOff As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents NewEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents NewStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents SearchOn As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Searchbox As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button

    Private Sub SearchOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchOn.Click

        Dim NewSearch, dx2, dx3 As String
        Dim m, n As Long
        Dim WordFound, WhereY, j, i, CatX, MfgX, GrpX, isA, ASINX As Integer
        ' "search" is the placeholder SearchOff puts back, so it counts as no query at all.
        If Searchbox.Text = "search" Then Exit Sub
        SearchOn.Visible = False
        Panel3.Visible = False
        RadioButton1.Checked = True
        Panel12.Visible = True
        Application.DoEvents()
        Panel12.BringToFront()

        dx2 = NewStart.Text
        ' Pads month and day to two digits, then reorders to yyMMdd; "10/5/2006" keeps its month
        ' because the second character is "0", gets "10/05/2006" from the day check, and ends as
        ' "061005".
        If Val(Mid(dx2, 2, 1)) < 1 And Mid(dx2, 2, 1) <> "0" Then dx2 = "0" & dx2
        If Val(Mid(dx2, 5, 1)) < 1 And Mid(dx2, 5, 1) <> "0" Then dx2 = Mid(dx2, 1, 3) & "0" & Mid(dx2, 4, 6)
        dx2 = Mid(dx2, 9, 2) & Mid(dx2, 1, 2) & Mid(dx2, 4, 2)

        dx3 = NewEnd.Text
        If Val(Mid(dx3, 2, 1)) < 1 And Mid(dx3, 2, 1) <> "0" Then dx3 = "0" & dx3
        If Val(Mid(dx3, 5, 1)) < 1 And Mid(dx3, 5, 1) <> "0" Then dx3 = Mid(dx3, 1, 3) & "0" & Mid(dx3, 4, 6)
        dx3 = Mid(dx3, 9, 2) & Mid(dx3, 1, 2) & Mid(dx3, 4, 2)

        Dim LastSearchList(15000) As String
        Call Array.Clear(LastSearchList, 0, 15000)
        Q = ControlChars.Quote
        Magic.Checked = False
        Magic.Enabled = False
        CheckAll = 0

        Searchbox.Text = Trim(Searchbox.Text)
        ' The single tokens "^", "*", "-", "uk" and "." pass despite being shorter than three
        ' characters.
        If Len(Searchbox.Text) < 3 And Searchbox.Text <> "^" And Searchbox.Text <> "*" And Searchbox.Text <> "-" And LCase(Searchbox.Text) <> "uk" And LCase(Searchbox.Text) <> "." Then MessageBox.Show("Searches must have at least 3 characters, excluding spaces.") : SearchOn.Enabled = True : SearchOn.Visible = True : Panel12.Visible = False : Exit Sub
        ' The typed text is kept so it can be put back into Searchbox once the result message has
        ' shown the friendly label.
        NewSearch = Searchbox.Text
        ' Normalizes the prefixed texts that Button9, Button10 and Button11 place in Searchbox
        ' into the bare tokens the loop tests for; "^^^ Last 10 Days" becomes "^^^".
        If Mid(Searchbox.Text, 1, 1) = "*" Then Searchbox.Text = "*"
        If Mid(Searchbox.Text, 1, 4) = "^^^ " Then Searchbox.Text = "^^^"
        If Mid(Searchbox.Text, 1, 3) = "^^ " Then Searchbox.Text = "^^"
        If Mid(Searchbox.Text, 1, 2) = "^ " Then Searchbox.Text = "^"
        If Searchbox.Text = "- Only Items with Images" Then Searchbox.Text = "---"
        If Searchbox.Text = "-" Then Searchbox.Text = "---"

        Call Array.Clear(Work, 0, MaxIt)
        Call Array.Clear(SearchText, 0, MaxIt)
        Magic.Enabled = False
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        ProgressBar1.BringToFront()
        ProgressBar1.Increment(1)
        Application.DoEvents()
        ' Full copy of the catalog, which SearchOff_Click copies back into Items when the search
        ' is closed.
        For m = 0 To MaxIt
            SearchText(m) = Items(m)
        Next m
        Search = 1
        Label1.Text = "Category"
        Label2.Text = "Manufacturer"

        'Searching for items without ASINs
        Dim StFieldsToCheck, StrDate1, StrDate2 As Integer
        isA = 0
        ASINX = 0
        StrDate1 = 0
        StrDate2 = 0
        StFieldsToCheck = 0

        ' Comparing the six-digit yyMMdd strings as text orders them the same as the dates within
        ' one century.
        If Searchbox.Text = "*" And (dx2 <= "061125" Or dx3 <= "061125") Then MsgBox("The Record 'Create Date' wasn't added to the database until 11/25/2006. All records before that date were set to 11/25/2006 by default.")
        If Panel5.Visible = True Then Panel5.Visible = False

        ' File 95 stays open for the whole loop and receives every matching line; it is closed
        ' after the loop and deleted by SearchOff_Click.
        FileOpen(95, Path & "Searchbox.idx", OpenMode.Output)
        For i = 1 To MaxIt
            WordFound = 0
            ' Every 10000 items the bar advances by 10 while it is below 100.
            If (i / 10000) = Int(i / 10000) Then If ProgressBar1.Value < 100 Then ProgressBar1.Increment(10) : ProgressBar1.Refresh() : Application.DoEvents()
            If Items(i) = Nothing Then Continue For
            LineIn = LCase(Items(i)) 'LCase makes lowercase
            ' The first fifteen characters hold three five-digit indexes into CatNames, MfgNames
            ' and GrpNames.
            CatX = Val(Mid(Items(i), 1, 5))
            MfgX = Val(Mid(Items(i), 6, 5))
            GrpX = Val(Mid(Items(i), 11, 5))
            If Searchbox.Text = "*" Or Searchbox.Text = "." Then GoTo Skip1
            Dim numWords As Integer = 0
            Dim words() As String = Searchbox.Text.Split(CType(Nothing, Char()), System.StringSplitOptions.RemoveEmptyEntries)
            ' Splitting with an empty separator list splits on whitespace, so "red  pump" gives
            ' two words; the first Split result is replaced here.
            words = Searchbox.Text.Split(New String() {}, StringSplitOptions.RemoveEmptyEntries)
            numWords = words.Count()
            Dim wordCount As Integer
            wordCount = -1
            ' Each word must appear in the item line or in its group, manufacturer or category
            ' name; the loop stops at the first word found nowhere, so "red pump" matches only if
            ' both words are found. The "^" and "---" tokens go through this same text match.
            Do
                wordCount = wordCount + 1
                WordFound = 0
                If InStr(LineIn, LCase(words(wordCount))) > 0 Then WordFound = 1
                If WordFound = 0 AndAlso InStr(LCase(GrpNames(GrpX)), LCase(words(wordCount))) > 0 Then WordFound = 1
                If WordFound = 0 AndAlso InStr(LCase(MfgNames(MfgX)), LCase(words(wordCount))) > 0 Then WordFound = 1
                If WordFound = 0 AndAlso InStr(LCase(CatNames(CatX)), LCase(words(wordCount))) > 0 Then WordFound = 1
            Loop Until WordFound = 0 Or wordCount = numWords - 1 'List contains all words in searchbox
            ' n is incremented before use, so matches fill Work from index 1 and n ends as the
            ' match count.
            If WordFound = 1 Then PrintLine(95, (Items(i))) : n = n + 1 : Work(n) = Items(i)

' For ".", an item whose ASIN entry is under five characters adds the line at the index held in
' RVL(i) rather than line i.
Skip1:      If Searchbox.Text = "." And Len(ASIN(i)) < 5 Then
                WhereY = Val(RVL(i))
                PrintLine(95, (Items(WhereY)))
                n = n + 1 : Work(n) = Items(WhereY)
            End If
            'Searching for items without ASINs ENDS

            'Searching for specific ASINs
            If Searchbox.Text = "*" Then
                ASINX = 1
                isA = 1
                ' Twenty passes leave ASINX just past the twentieth "|", where a six-digit yyMMdd
                ' create date is read.
                Do
                    ASINX = InStr(ASINX, Items(i), "|") + 1
                    isA = isA + 1
                Loop Until isA > 21
                StFieldsToCheck = Val(Mid(Items(i), ASINX, 6))
                StrDate1 = Val(dx2)
                StrDate2 = Val(dx3)
                ' Both ends of the range are inclusive.
                If StFieldsToCheck >= StrDate1 And StFieldsToCheck <= StrDate2 Then n = n + 1 : Work(n) = Items(i) : PrintLine(95, (Items(i)))
            End If
            'Searching for specific ASINs ENDS

        Next i
        FileClose(95)

        ' Items now holds only the matches, at the same indexes as in Work, leaving index 0 empty.
        Call Array.Clear(Items, 0, MaxIt)
        For m = 0 To MaxIt
            If Work(m) <> Nothing Then Items(m) = Work(m)
        Next m
        Call Array.Clear(Work, 0, MaxIt)
        ' Setting the text to empty and back to "Catalog" makes WorkBox.Text change twice even
        ' though it ends with its old value.
        WorkBox.Text = ""
        Application.DoEvents()
        WorkBox.Text = "Catalog"
        WorkBox.Enabled = False

        ' The category list is sorted, an entry equal to the next one is blanked, and the list is
        ' sorted again and reloaded with the entries that are not blank.
        For j = 0 To Category.Items.Count - 1
            LastSearchList(j) = Category.Items(j)
        Next j
        Array.Sort(LastSearchList) ' Sort the List

        For j = 0 To 9999
            If LastSearchList(j) = LastSearchList(j + 1) Then
                LastSearchList(j) = Nothing
                If LastSearchList(j + 1) <> Nothing Then n = n - 1
            End If
        Next j

        Array.Sort(LastSearchList)
        Category.Items.Clear()
        For j = 0 To 15000
            If LastSearchList(j) <> Nothing Then Category.Items.Add(LastSearchList(j))
        Next j

        Call Array.Clear(LastSearchList, 0, 15000)
        Panel12.Visible = False
        ProgressBar1.Value = 0

        ' These labels are used only in the message below; the typed text returns right after it.
        If Searchbox.Text = "*" Then Searchbox.Text = "Date Range Search"
        If Mid(Searchbox.Text, 1, 1) = "^" Then Searchbox.Text = "Recent Photography"
        If Searchbox.Text = "---" Then Searchbox.Text = "Items with Images"
        If Searchbox.Text = "." Then Searchbox.Text = "Items without ASINs"
        Label10.Text = "Search Results ..."
        MessageBox.Show(Trim(Str(n)) & " items found searching for " & Q & Searchbox.Text & Q)

        Searchbox.Enabled = False
        SearchOff.Visible = True
        SearchOn.Visible = False
        Button06.Visible = True
        Searchbox.Text = NewSearch
        Category.Sorted = True
        ' With one match the first category is selected; with none the search is closed at once
        ' through SearchOff.
        If n = 1 Then Category.Text = Category.Items(0)
        If n = 0 Then SearchOff.PerformClick()

        Dim testvalue As String = "###"
        Dim p As Integer = -1
        If n > 1 Then
            Do
                p = p + 1
                If Mid(Category.Items(p), 1, 1) = "3" Then Mid(Category.Items(p), 1, 1) = ""
                ' With Sorted set, equal entries sit side by side; a removed entry shifts the next
                ' one into position p, so p steps back to test it.
                If Category.Items(p) = testvalue Or Mid(Category.Items(p), 1, 3) = "ZZ " Then Category.Items.RemoveAt(p) : p = p - 1 Else testvalue = Category.Items(p)
            Loop Until p >= Category.Items.Count - 1
        End If
    End Sub

    ''' <summary>
    ''' Opens the search box for words or an ID; SearchOn runs the search.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        HideSearchButtons()
        Panel3.Visible = False
        Panel5.Visible = False
        Searchbox.Text = Nothing
        Searchbox.Visible = True
        Searchbox.BringToFront()
        Searchbox.Select()
        SearchOn.Visible = True
        SearchOn.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the add date range, SearchOn's "*" mode.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        HideSearchButtons()
        Panel3.Visible = False
        Searchbox.Text = "*"
        Panel5.Visible = True
        Panel5.BringToFront()
        SearchOn.Visible = True
        SearchOn.BringToFront()
    End Sub

    ''' <summary>
    ''' Offers the 10, 20 and 30 day choices of recent photography; Button10 searches.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        HideSearchButtons()
        Panel5.Visible = False
        Panel3.Visible = True
        Panel3.BringToFront()
        Button10.Visible = True
        Button10.BringToFront()
    End Sub

    ''' <summary>
    ''' Searches the items photographed within the chosen days: "^^^" for 10, "^^" for 20, "^" for 30.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Searchbox.Text = "^ Last 30 Days"
        If RadioButton2.Checked Then Searchbox.Text = "^^ Last 20 Days"
        ' RadioButton1 is tested last, so it wins when checked; SearchOn_Click checks it again, so
        ' 10 days is the next default.
        If RadioButton1.Checked Then Searchbox.Text = "^^^ Last 10 Days"
        Button10.Visible = False
        SearchOn.Visible = True
        SearchOn.PerformClick()
    End Sub

    ''' <summary>
    ''' Starts the images-only search directly; SearchOn_Click turns this text into the "---" token.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        HideSearchButtons()
        Searchbox.Text = "- Only Items with Images"
        SearchOn.Visible = True
        SearchOn.PerformClick()
    End Sub

    ''' <summary>
    ''' An open search hides the buttons that open one, so SearchOn, SearchOff and Button06 stand
    ''' in their places until SearchOff shows them again.
    ''' </summary>
    Private Sub HideSearchButtons()
        Button2.Visible = False
        Button8.Visible = False
        Button9.Visible = False
        Button11.Visible = False
    End Sub

    ''' <summary>
    ''' Closes a search by restoring the catalog saved by SearchOn_Click and resetting the search
    ''' controls.
    ''' </summary>
    Private Sub SearchOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchOff.Click
        Dim m As Long
        ' Removes the result file SearchOn_Click wrote.
        If My.Computer.FileSystem.FileExists(Path & "Searchbox.idx") Then My.Computer.FileSystem.DeleteFile(Path & "Searchbox.idx")
        Magic.Checked = False
        Magic.Enabled = True
        Searchbox.Text = "search"
        SearchOn.Enabled = True
        SearchOn.Visible = False
        Button2.Visible = True
        Button9.Visible = True
        Button8.Visible = True
        Button10.Visible = False
        Button11.Visible = True
        Button06.Visible = False

        Searchbox.Visible = False

        Call Array.Clear(Work, 0, MaxIt)
        Call Array.Clear(Items, 0, MaxIt)
        ' Refills Items from the backup and empties the backup, so SearchText holds nothing until
        ' the next search.
        For m = 0 To MaxIt
            Items(m) = SearchText(m)
            SearchText(m) = Nothing
        Next m
        ' Search returns to 0, the value it had before SearchOn_Click set it to 1.
        Search = 0
        WorkBox.Enabled = True
        Searchbox.Enabled = True
        SearchOn.Visible = True
        SearchOff.Visible = False
        Magic.Enabled = True
        Label10.Text = "Search"
        WorkBox.Text = Nothing
        ' As in SearchOn_Click, the text goes empty and then back to "Catalog" so WorkBox.Text
        ' changes even though it ends unchanged.
        Application.DoEvents()
        WorkBox.Text = "Catalog"

    End Sub

End Class
