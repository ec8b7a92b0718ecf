' Lets the user pick a collection and a report style, and writes the files that drive and preview
' a report. Choosing a collection reads Database.dat into Form1's shared Edit array and keeps the
' records whose first two characters match that collection's number. Each kept record gets a
' prefix from Form1.Items and passes through the scratch file discard.dat to be sorted. The sorted
' lines go into SearchText, and CatSel is filled from them. Marking the status "unsaved" with the
' Custom style writes Report.css, Report.dat and sample.html from the ten rows of style controls,
' then shows the sample in WebBrowser1.
Partial Public Class Reports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Folder for discard.dat, Report.css, Report.dat and the sample or default HTML pages; it is
    ''' joined straight to file names, so it must end with a separator.
    ''' </summary>
    Public Path As String
    ''' <summary>
    ''' Folder that holds Database.dat, the only file read from here rather than from Path.
    ''' </summary>
    Public Datapath As String
    ''' <summary>
    ''' Q is written around HTML attribute values and around each style line of Report.dat, and S
    ''' goes between the five fields of such a line.
    ''' </summary>
    Public Q As String = Form1.Q
    Public S As String = Form1.S
    ''' <summary>
    ''' Put before the zero amounts shown for value and price paid in the sample preview.
    ''' </summary>
    Public CSign As String
    ''' <summary>
    ''' Edit and SearchText are used from index 1, and both must hold at least 150001 entries for
    ''' the clears to succeed. They and CollChoice are Form1's.
    ''' </summary>
    Public Edit() As Object = Form1.Edit
    Public SearchText() As Object = Form1.SearchText
    Public CollChoice() As Object = Form1.CollChoice

    ''' <summary>
    ''' Turns search off first if the search box holds anything but its placeholder, so the search
    ''' state cannot get mixed in with the report selection.
    ''' </summary>
    Private Sub CollectionChoice2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollectionChoice2.SelectedIndexChanged
        If Form1.Searchbox.Text <> "search" Then
            Form1.SearchOff.PerformClick()
        End If
        Button2.Enabled = True
        ' Any failure below is swallowed by the Catch, which only closes file 1. That includes an
        ' unreadable file, a collection missing from CollChoice, or an array too short. CatSel may
        ' then be left partly filled with Button2 still enabled.
        Try
            If Report_Style.Text = "" Then Report_Style.Text = "Default"
            CatSel.Items.Clear()
            Dim x As Long, t As Long = 0, z As Long = 0, u As Long = 0, v As Long = 0, a As Long = 0
            ' Edit and SearchText start empty, so leftovers from an earlier, longer load cannot
            ' look like records to the scans below, which stop at the first empty entry.
            Array.Clear(Edit, 0, 150000)
            Array.Clear(SearchText, 0, 150000)

            ' Loads every line of the database into Edit from index 1. A file with no lines still
            ' stores one LineInput result before EOF is tested.
            FileOpen(1, Datapath & "Database.dat", OpenMode.Input)
            Do
                t = t + 1
                Edit(t) = LineInput(1)
            Loop Until EOF(1) = True
            FileClose(1)
            t = 0
            ' Finds the 1-based position of the chosen collection in CollChoice. If the name is
            ' not there, the loop runs past the end and the Catch ends the handler.
            Do
                t = t + 1
            Loop Until CollChoice(t) = CollectionChoice2.Text
            Dim y As String = "", num As String = Trim(Str(t))
            ' Pads the position to two digits to match record prefixes, so position 3 becomes "03"
            ' and position 12 stays "12".
            If t < 10 Then num = "0" & num
            If My.Computer.FileSystem.FileExists(Path & "discard.dat") Then Kill(Path & "discard.dat")
            x = 0 : t = 0 : z = 0
            FileOpen(1, Path & "discard.dat", OpenMode.Output)
            ' Writes each record of the chosen collection to discard.dat and counts them in x. The
            ' scan stops at the first empty Edit entry after the current one, so a blank line in
            ' the database hides every record after it.
            Do
                t += 1
                If Mid(Edit(t), 1, 2) = num Then
                    ' Characters 11 to 16 of the record are read as a number and mapped through
                    ' Form1.RVL to the index of the Items text placed before the record. This
                    ' prefix decides the sort order below.
                    v = CLng(Val(Mid(Edit(t), 11, 6)))
                    a = Form1.RVL(v)
                    x += 1
                    PrintLine(1, Form1.Items(a) & Trim(Edit(t)))
                End If
            Loop Until Len(Edit(t + 1)) < 1
            FileClose(1)
            ' SearchText is emptied again before it is refilled from the sorted lines, so the
            ' category scan below ends just after the last of them.
            Array.Clear(SearchText, 1, 150000)
            ' With no matching records, Edit is cleared and Button2 is disabled, so a report
            ' cannot be started on an empty collection.
            If x = 0 Then
                MessageBox.Show("Sorry. No items in this collection to report.")
                Array.Clear(Edit, 1, 150000)
                Button2.Enabled = False
            Else
                ' SortedLines(x) has x+1 slots, and slot 0 stays Nothing. Array.Sort puts Nothing first,
                ' so the sorted lines land in slots 1 to x.
                Dim SortedLines(x) As String
                ' Reads discard.dat back line by line. It holds exactly x lines, one per PrintLine
                ' above.
                FileOpen(1, Path & "discard.dat", OpenMode.Input)
                v = 0
                Do
                    v += 1
                    SortedLines(v) = LineInput(1)
                Loop Until EOF(1) = True
                FileClose(1)
                Array.Sort(SortedLines)
                For t = 1 To x
                    SearchText(t) = SortedLines(t)
                Next t
                Array.Clear(SortedLines, 1, x)
                t = 0 : Dim u1 As String = ""
                Do
                    t += 1
                    ' Because the lines are sorted, records that share their first five characters
                    ' sit next to each other. Each run therefore adds one CatSel entry, named by
                    ' using those five characters, read as a number, as the index into
                    ' Form1.CatNames.
                    If Mid(SearchText(t), 1, 5) <> u1 Then
                        u1 = Mid(SearchText(t), 1, 5)
                        a = CLng(Val(Mid(SearchText(t), 1, 5)))
                        CatSel.Items.Add(Form1.CatNames(a))
                    End If
                Loop Until Len(SearchText(t + 1)) < 1
            End If
        Catch ex As Exception
            FileClose(1)
        End Try
    End Sub

    ''' <summary>
    ''' Regenerates the custom style files only while the status reads "unsaved" and the style is
    ''' Custom in any letter case. Setting the status to "Saved" at the end raises this handler
    ''' again, and the guard stops a second write.
    ''' </summary>
    Private Sub Report_Status_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Report_Status.TextChanged
        Dim x As Long = 0, m As String = "", sz As String = "5", fnt As String = "Arial", style1 As String = "BOLD", style2 As String = "ITALIC", color As String = "BLACK"
        If Report_Status.Text = "unsaved" And LCase(Report_Style.Text) = "custom" Then
            FileOpen(1, Path & "Report.css", OpenMode.Output)
            PrintLine(1, "<style rel=" & Q & "stylesheet" & Q & " type=" & Q & "text/css" & Q & ">")
            PrintLine(1, "")
            PrintLine(1, "A:link{ text-decoration: none;}")
            PrintLine(1, "A:visited{ text-decoration: none;}")
            PrintLine(1, "A:active{ text-decoration: none;}")
            PrintLine(1, "A:hover{ text-decoration: underline overline;background:#395a85;}")

            ' Writes one CSS class per style row: cat, man, grp, des, dat, not, add, con, val and
            ' inv. The tenth row, inv, reads the controls whose names end in 0.
            For x = 1 To 10
                ' The size box maps to pixels as value times 5 plus 3, so 2 gives 13px and an
                ' empty box gives 3px.
                If x = 1 Then m = "cat" : sz = Trim(Str(Val(Report_Size1.Text) * 5 + 3)) : fnt = LCase(Report_Font1.Text) : style1 = LCase(Report_Style11.Text) : style2 = LCase(Report_Style21.Text) : color = LCase(Report_Color1.Text)
                If x = 2 Then m = "man" : sz = Trim(Str(Val(Report_Size2.Text) * 5 + 3)) : fnt = LCase(Report_Font2.Text) : style1 = LCase(Report_Style12.Text) : style2 = LCase(Report_Style22.Text) : color = LCase(Report_Color2.Text)
                If x = 3 Then m = "grp" : sz = Trim(Str(Val(Report_Size3.Text) * 5 + 3)) : fnt = LCase(Report_Font3.Text) : style1 = LCase(Report_Style13.Text) : style2 = LCase(Report_Style23.Text) : color = LCase(Report_Color3.Text)
                If x = 4 Then m = "des" : sz = Trim(Str(Val(Report_Size4.Text) * 5 + 3)) : fnt = LCase(Report_Font4.Text) : style1 = LCase(Report_Style14.Text) : style2 = LCase(Report_Style24.Text) : color = LCase(Report_Color4.Text)
                If x = 5 Then m = "dat" : sz = Trim(Str(Val(Report_Size5.Text) * 5 + 3)) : fnt = LCase(Report_Font5.Text) : style1 = LCase(Report_Style15.Text) : style2 = LCase(Report_Style25.Text) : color = LCase(Report_Color5.Text)
                If x = 6 Then m = "not" : sz = Trim(Str(Val(Report_Size6.Text) * 5 + 3)) : fnt = LCase(Report_Font6.Text) : style1 = LCase(Report_Style16.Text) : style2 = LCase(Report_Style26.Text) : color = LCase(Report_Color6.Text)
                If x = 7 Then m = "add" : sz = Trim(Str(Val(Report_Size7.Text) * 5 + 3)) : fnt = LCase(Report_Font7.Text) : style1 = LCase(Report_Style17.Text) : style2 = LCase(Report_Style27.Text) : color = LCase(Report_Color7.Text)
                If x = 8 Then m = "con" : sz = Trim(Str(Val(Report_Size8.Text) * 5 + 3)) : fnt = LCase(Report_Font8.Text) : style1 = LCase(Report_Style18.Text) : style2 = LCase(Report_Style28.Text) : color = LCase(Report_Color8.Text)
                If x = 9 Then m = "val" : sz = Trim(Str(Val(Report_Size9.Text) * 5 + 3)) : fnt = LCase(Report_Font9.Text) : style1 = LCase(Report_Style19.Text) : style2 = LCase(Report_Style29.Text) : color = LCase(Report_Color9.Text)
                If x = 10 Then m = "inv" : sz = Trim(Str(Val(Report_Size0.Text) * 5 + 3)) : fnt = LCase(Report_Font0.Text) : style1 = LCase(Report_Style10.Text) : style2 = LCase(Report_Style20.Text) : color = LCase(Report_Color0.Text)
                PrintLine(1, "")
                PrintLine(1, "." & m)
                PrintLine(1, "{")
                PrintLine(1, "font-family: " & fnt & ";")
                PrintLine(1, "font-size:" & sz & "px;")
                ' Bold, italic and underline are taken from either of the two style boxes. Any
                ' other value adds no rule.
                If style1 = "bold" Or style2 = "bold" Then PrintLine(1, "font-weight:bold;")
                If style1 = "italic" Or style2 = "italic" Then PrintLine(1, "font-style:italic;")
                If style1 = "underline" Or style2 = "underline" Then PrintLine(1, "text-decoration: underline;")
                ' Only these seven lowercase color names are turned into hex codes. Any other text
                ' is written to the CSS as typed.
                If color = "black" Then color = "#000000"
                If color = "gray" Then color = "#808080"
                If color = "red" Then color = "#FF0000"
                If color = "blue 1" Then color = "#0000FF"
                If color = "blue 2" Then color = "#8080FF"
                If color = "green" Then color = "#00FF00"
                If color = "yellow" Then color = "#FFFF00"
                PrintLine(1, "color: " & color & ";")
                PrintLine(1, "}")
            Next x
            PrintLine(1, "")
            PrintLine(1, "</style>")
            FileClose(1)

            FileOpen(1, Path & "Report.dat", OpenMode.Output)
            ' Report.dat keeps one quoted line per style row, in the same order as the CSS
            ' classes, with size, font, two styles and color. Six lines of 1 or 0 follow for the
            ' optional columns.
            PrintLine(1, Q & Report_Size1.Text & S & Report_Font1.Text & S & Report_Style11.Text & S & Report_Style21.Text & S & Report_Color1.Text & Q)
            PrintLine(1, Q & Report_Size2.Text & S & Report_Font2.Text & S & Report_Style12.Text & S & Report_Style22.Text & S & Report_Color2.Text & Q)
            PrintLine(1, Q & Report_Size3.Text & S & Report_Font3.Text & S & Report_Style13.Text & S & Report_Style23.Text & S & Report_Color3.Text & Q)
            PrintLine(1, Q & Report_Size4.Text & S & Report_Font4.Text & S & Report_Style14.Text & S & Report_Style24.Text & S & Report_Color4.Text & Q)
            PrintLine(1, Q & Report_Size5.Text & S & Report_Font5.Text & S & Report_Style15.Text & S & Report_Style25.Text & S & Report_Color5.Text & Q)
            PrintLine(1, Q & Report_Size6.Text & S & Report_Font6.Text & S & Report_Style16.Text & S & Report_Style26.Text & S & Report_Color6.Text & Q)
            PrintLine(1, Q & Report_Size7.Text & S & Report_Font7.Text & S & Report_Style17.Text & S & Report_Style27.Text & S & Report_Color7.Text & Q)
            PrintLine(1, Q & Report_Size8.Text & S & Report_Font8.Text & S & Report_Style18.Text & S & Report_Style28.Text & S & Report_Color8.Text & Q)
            PrintLine(1, Q & Report_Size9.Text & S & Report_Font9.Text & S & Report_Style19.Text & S & Report_Style29.Text & S & Report_Color9.Text & Q)
            PrintLine(1, Q & Report_Size0.Text & S & Report_Font0.Text & S & Report_Style10.Text & S & Report_Style20.Text & S & Report_Color0.Text & Q)
            If Checked_Year.Checked = True Then PrintLine(1, "1") Else PrintLine(1, "0")
            If Checked_Notes.Checked = True Then PrintLine(1, "1") Else PrintLine(1, "0")
            If Checked_Added.Checked = True Then PrintLine(1, "1") Else PrintLine(1, "0")
            If Checked_Condition.Checked = True Then PrintLine(1, "1") Else PrintLine(1, "0")
            If Checked_Value.Checked = True Then PrintLine(1, "1") Else PrintLine(1, "0")
            If Checked_Paid.Checked = True Then PrintLine(1, "1") Else PrintLine(1, "0")

            FileClose(1)
            ' Builds a one-row sample page that shows each enabled column with dummy text, so the
            ' chosen styles can be previewed.
            FileOpen(1, Path & "sample.html", OpenMode.Output)
            PrintLine(1, "<html>")
            PrintLine(1, "<head><title>Sample Report</title>")
            ' The stylesheet link uses an exact match on "Custom". Any other text, including
            ' "custom" in lowercase, links Default.css.
            If Report_Style.Text = "Custom" Then PrintLine(1, "<link rel=" & Q & "stylesheet" & Q & " href=" & Q & Path & "Report.css" & Q & " type=" & Q & "text/css" & Q & ">")
            If Report_Style.Text <> "Custom" Then PrintLine(1, "<link rel=" & Q & "stylesheet" & Q & " href=" & Q & Path & "Default.css" & Q & " type=" & Q & "text/css" & Q & ">")
            PrintLine(1, "</head>")
            PrintLine(1, "<body>")
            Print(1, "<span class=" & Q & "cat" & Q & ">Category</span><br>")
            Print(1, "<span class=" & Q & "man" & Q & ">Manufacturer</span><br>")
            Print(1, "<span class=" & Q & "grp" & Q & ">Group</span><br>")
            Print(1, "<table width=100%><tr><td valign=top>")
            Print(1, "<span class=" & Q & "des" & Q & ">")
            If Checklist.Checked = True Then Print(1, "____ ")
            Print(1, "Name and Description </span>")
            If Checked_Year.Checked = True Then Print(1, "<span class=" & Q & "dat" & Q & "> (Year) </span>")
            If Checked_Notes.Checked = True Then Print(1, "<span class=" & Q & "not" & Q & "> Collection notes </span>")
            Print(1, "</td><td align=right valign=bottom>")
            If Checked_Added.Checked = True Then Print(1, "<span class=" & Q & "add" & Q & "> 00/00/00 </span>")
            Print(1, "</td><td align=right valign=bottom>")
            If Checked_Condition.Checked = True Then Print(1, "<span class=" & Q & "con" & Q & ">MISP C-10 </span>")
            Print(1, "</td><td align=right valign=bottom>")
            If Checked_Value.Checked = True Then Print(1, "<span class=" & Q & "val" & Q & ">Est. Val.: " & CSign & "00.00 </span>")
            Print(1, "</td><td align=right valign=bottom>")
            If Checked_Paid.Checked = True Then Print(1, "<span class=" & Q & "inv" & Q & ">Paid: " & CSign & "0.00</span>")
            Print(1, "</td></tr></table>")
            PrintLine(1, "</body>")
            PrintLine(1, "</html>")
            FileClose(1)
            Report_Status.Text = "Saved"
            WebBrowser1.Navigate(Path & "sample.html")
        End If
        ' Shows the prebuilt default preview whenever the style is Default, whatever the status.
        If LCase(Report_Style.Text) = "default" Then WebBrowser1.Navigate(Path & "Default.html")

    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Dim FolderDialog As New FolderBrowserDialog
        FolderDialog.Description = "Please select a folder to save your file."
        FolderDialog.ShowNewFolderButton = True
        FolderDialog.RootFolder = Environment.SpecialFolder.MyComputer
        If FolderDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The export target is always a file named Collection.csv in the chosen folder.
            ' Cancelling the dialog leaves the text box unchanged.
            FolderChoiceTextBox.Text = FolderDialog.SelectedPath & "\Collection.csv"
        End If
    End Sub
End Class
