' Handles Form1's main action button, branching on the text chosen in ActionBox. The branches copy
' the current selections to the clipboard, build an HTML checklist report, fill and upload a
' contribution page, or delete, add or edit items in the twelve on-screen slots (CheckBoxN, RecNoN
' and the X arrays indexed 1 to 12). The in-memory Collection array mirrors Database.dat. Each
' branch that changes it rewrites that file and refreshes the four per-list totals kept in entries
' 5 to 8 of Generate.idx and shown on the About form. Results go to other forms through Pass.txt
' (a report path or URL for Form3, or 35-line item blocks for Form2), after which this form hides
' itself.
Imports System.Object
Imports System.IO
Imports System.Environment
Imports System.Net.FtpWebRequest

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each action is a separate If on ActionBox.Text, not a Select Case. X2 keeps the later
    ''' actions from running after a checklist, and the clipboard and contribute branches leave with
    ''' Exit Sub.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' iz, jz and kz are reused in every branch as counters, scan positions, slot indexes or
        ' record numbers, so check their meaning inside the branch before changing one.
        Dim iz, jz, kz As Long
        ' Holds the twelve slot record numbers as text at indices 1 to 12, padded to six digits in
        ' the Add branch; index 0 is not used.
        Dim CollCount(12) As String
        Dim Col01, Col02, Col03, Col04 As Integer
        Dim X0 As String
        Dim MsgResponse As MsgBoxResult
        Dim TitleRes As String
        Dim Menu As MsgBoxStyle
        Dim Country As String = Nothing
        Dim CTR As String
        Dim X1 As String
        Dim Manu As String
        Dim X2 As Integer
        Dim CatSearch As String = Nothing
        Dim Checkmark As Integer
        Dim Checkoff As Integer
        ' Matched item lines are packed in from index 1, and the report loop stops at the first
        ' Nothing entry, so the entries must be contiguous.
        Dim FileSearch(MaxIt) As String
        ' GenL1 to GenL3 remember the category, manufacturer and group codes last printed.
        ' Starting at Nothing makes the first entry print all its headings.
        Dim GenL1 As String = Nothing
        Dim GenL2 As String = Nothing
        Dim GenL3 As String = Nothing
        Dim Target As String
        Dim Found As Integer
        Dim FileIter As Integer = 0
        Dim EditLine As String = Nothing
        Dim FieldText As String = Nothing
        ' Receives the 13 lines of Generate.idx at indices 1 to 13.
        Dim Genfile(13) As String
        ' With no action chosen, the three selections are copied to the clipboard one per line.
        ' Mid cuts each to 400 characters before Trim. LineIn is not local, and later branches
        ' overwrite it as scratch text.
        If ActionBox.Text = Nothing Then
            LineIn = Trim(Mid(Category.Text, 1, 400)) & vbCrLf & Trim(Mid(Manufacturer.Text, 1, 400)) & vbCrLf & Trim(Mid(Group.Text, 1, 400)) & vbNewLine
            My.Computer.Clipboard.SetText(LineIn)
            Exit Sub
        End If
        ' X2 stays 0 unless the checklist branch runs; its value 254 then blocks every other
        ' action below in the same click.
        X2 = 0
        If ActionBox.Text = "Generate Checklist" Then
            X2 = 254
            FormBack = 1
            ' A visible SearchOff is taken to mean search results are active. The item list then
            ' comes from Searchbox.idx and the three filters are ignored.
            If SearchOff.Visible = True Then
                MessageBox.Show("By checklisting a search result, the Category, Manufacturer, and Group" & CR & "filters will be ignored and 100% of search results will be shown.")
            End If
            If Category.Text = Nothing And SearchOff.Visible = False Then
                MsgBox("You must select a category of items for the checklist.",, Nothing)
                Exit Sub
            End If
            If SearchOff.Visible = False Then
                ' Each selection's last five characters are taken as its code and concatenated
                ' into a prefix. For example, a category ending "00012" and a manufacturer ending
                ' "00003" with no group give "0001200003", which matches items whose first ten
                ' characters are those codes. With only a category, the five-character prefix lets
                ' every manufacturer and group in it through.
                CatSearch = Mid(Category.Text, Len(Category.Text) - 4, 5)
                If Manufacturer.Text <> Nothing Then
                    CatSearch = CatSearch & Mid(Manufacturer.Text, Len(Manufacturer.Text) - 4, 5)
                End If
                If Group.Text <> Nothing Then
                    CatSearch = CatSearch & Mid(Group.Text, Len(Group.Text) - 4, 5)
                End If
            End If
            If SearchOff.Visible = False Then
                ' Items is walked from index 1 up to its first empty entry, so a gap ends the
                ' scan; jz counts the matches.
                iz = 0 : jz = 0
                Do
                    iz = iz + 1
                    If Mid(Items(iz), 1, Len(CatSearch)) = CatSearch Then
                        jz = jz + 1
                        FileSearch(jz) = Items(iz)
                    End If
                Loop Until Len(Items(iz)) < 1
                ' More than 999 matches sets FileIter, which stops the report below unless the
                ' registration test clears it.
                If jz > 999 Then
                    FileIter = 1
                End If
            End If
            If SearchOff.Visible = True Then
                ' Each line of Searchbox.idx becomes one FileSearch entry from index 1, and iz
                ' ends as the number of lines read.
                FileOpen(95, Path & "Searchbox.idx", OpenMode.Input)
                iz = 0
                Do
                    iz = iz + 1
                    FileSearch(iz) = LineInput(95)
                Loop Until EOF(95)
                FileClose(95)
                If iz > 999 Then
                    FileIter = 1
                End If
            End If
            ' A registration name containing the fixed text clears FileIter, lifting the 999-item
            ' cap for both list sources.
            CVTx = InStr(Registration.RegTo.Text, "Zalnomex")
            If CVTx > 0 Then
                FileIter = 0
            End If
            If FileIter = 1 Then
                MsgBox("Too many items to be checklisted. Please reduce the number of items by specifying a manufacturer and group or else a more refined search.", MsgBoxStyle.Critical, "Maximum Checklist Item Reached")
                Exit Sub
            End If
            ' Omitting and checkmarking owned items exclude each other, because the checkmark
            ' question is asked only when omission is declined.
            Checkoff = 0
            If MsgBox("Do you want to omit items already in your collection?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Checklists") = MsgBoxResult.Yes Then
                Checkoff = 1
            Else
                Checkoff = 0
            End If
            Checkmark = 0
            If Checkoff = 0 Then
                If MsgBox("Do you want to checkmark the items already in your collection?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Checklists") = MsgBoxResult.Yes Then
                    Checkmark = 1
                Else
                    Checkmark = 0
                End If
            End If
            ' Report.html is rewritten from scratch on file number 98. Each FileSearch entry
            ' becomes one paragraph, preceded by headings whenever its codes change.
            FileOpen(98, Path & "Report.html", OpenMode.Output)
            iz = 0
            Do
                iz = iz + 1
                Found = 0
                If FileSearch(iz) <> Nothing Then
                    ' The three loops find the third '|' while scanning from position 18.
                    ' Positions 1 to 15 hold the category, manufacturer and group codes, and the
                    ' item text starts at 17, so each entry is expected to carry at least three
                    ' pipes after that point.
                    kz = 17
                    Do
                        kz = kz + 1
                    Loop Until Mid(FileSearch(iz), kz, 1) = "|"
                    Do
                        kz = kz + 1
                    Loop Until Mid(FileSearch(iz), kz, 1) = "|"
                    Do
                        kz = kz + 1
                    Loop Until Mid(FileSearch(iz), kz, 1) = "|"
                    ' Takes the text from 17 up to that third pipe. With "Robot|Red|Large|..." it
                    ' gives "Robot, Red, Large", and "Robot||Large" gives "Robot, , Large", which
                    ' collapses to "Robot, Large". "Robot|Red|" becomes "Robot, Red, ", Trim
                    ' leaves "Robot, Red,", and the second check removes the comma.
                    LineIn = Mid(FileSearch(iz), 17, kz - 17)
                    LineIn = Replace(LineIn, "|", ", ", 1)
                    LineIn = Replace(LineIn, ", , ", ", ", 1)
                    LineIn = Trim(LineIn)
                    If Strings.Right(LineIn, 2) = ", " Then
                        LineIn = Mid(LineIn, 1, Len(LineIn) - 2)
                    End If
                    If Strings.Right(LineIn, 1) = "," Then
                        LineIn = Mid(LineIn, 1, Len(LineIn) - 1)
                    End If
                    If Checkmark = 0 Then
                        If Checkoff = 1 Then
                            ' Omit mode walks Collection from index 0 to its first empty entry.
                            ' Target is built from record characters 11 to 16, where Val drops
                            ' leading zeros: "000123" gives "|123|", which matches an item line
                            ' ending in "|123|". Setting jz to MaxIt moves the Until test to the
                            ' last slot so the walk ends after a match.
                            jz = -1
                            Do
                                jz = jz + 1
                                If Len(Collection(jz)) > 0 Then
                                    Target = "|" & Trim(Str(Val(Mid(Collection(jz), 11, 6)))) & "|"
                                    If Mid(FileSearch(iz), Len(FileSearch(iz)) - Len(Target) + 1, Len(Target)) = Target Then
                                        Found = 1
                                        jz = MaxIt
                                    End If
                                End If
                            Loop Until Len(Collection(jz)) < 1
                        End If
                        ' Every line in this mode gets a blank "___ " box to tick by hand. In omit
                        ' mode, matched lines are dropped at output rather than here.
                        LineIn = "___ " & LineIn
                    End If
                    If Checkmark = 1 Then
                        jz = -1
                        '                   Chkmark means in current collect
                        Do
                            jz = jz + 1
                            ' Only list code "01" entries count as owned here, whereas omit mode
                            ' matches any list code. Each non-matching "01" entry adds "___ " at
                            ' most once, because of the "_" test. With no "01" entries at all, the
                            ' line gets no prefix.
                            If Len(Collection(jz)) > 0 And Mid(Collection(jz), 1, 2) = "01" Then
                                Target = "|" & Trim(Str(Val(Mid(Collection(jz), 11, 6)))) & "|"
                                If Mid(FileSearch(iz), Len(FileSearch(iz)) - Len(Target) + 1, Len(Target)) = Target Then
                                    ' The HTML check-mark entity goes in front of any "___ "
                                    ' already added by earlier non-matching entries, which the
                                    ' replace below folds together.
                                    LineIn = "&#10004; " & LineIn
                                    Found = 1
                                    jz = MaxIt
                                ElseIf Mid(LineIn, 1, 1) <> "_" Then
                                    LineIn = "___ " & LineIn
                                End If
                            End If
                        Loop Until Len(Collection(jz)) < 1
                    End If
                    ' A line prefixed "___ " by an earlier non-match and then checkmarked reads
                    ' "&#10004; ___ ". This folds it into a single marked form.
                    LineIn = Replace(LineIn, "&#10004; ___ ", "_&#10004;_ ", 1)
                    ' Strips "*" and "^" and turns two single quotes into a double quote before
                    ' the text reaches the HTML.
                    LineIn = Replace(LineIn, "*", "", 1)
                    LineIn = Replace(LineIn, "^", "", 1)
                    LineIn = Replace(LineIn, "''", """", 1)
                    ' Owned items are dropped only when omitting. In checkmark mode Found just
                    ' records the match and the line is still printed.
                    If Not (Found = 1 And Checkoff = 1) Then
                        ' The headings assume FileSearch is ordered by its codes. A new category
                        ' prints its name in red at size 5 and resets GenL2 and GenL3 to "-=-",
                        ' which no five-digit code equals, so the manufacturer and group headings
                        ' are reprinted under every category. A new manufacturer likewise resets
                        ' the group.
                        If GenL1 <> Mid(FileSearch(iz), 1, 5) Then
                            '                  CatName
                            GenL1 = Mid(FileSearch(iz), 1, 5)
                            GenL2 = "-=-"
                            GenL3 = "-=-"
                            ' CatNames, MfgNames and GrpNames are indexed by the numeric value of
                            ' the code, so "00012" reads entry 12.
                            PrintLine(98, "<br><font color=#FF0000 size=5><b>" & CatNames(Val(GenL1)) & "</b></font><br>")
                        End If
                        If GenL2 <> Mid(FileSearch(iz), 6, 5) Then
                            '                  Manufacturer
                            GenL2 = Mid(FileSearch(iz), 6, 5)
                            GenL3 = "-=-"
                            PrintLine(98, "<br>")
                            ' Manufacturer code "00001" gets only a line break and no heading; the
                            ' group code "00001" is handled the same way below.
                            If GenL2 <> "00001" Then
                                PrintLine(98, "<font color=#0000FF size=3><b><u>" & MfgNames(Val(GenL2)) & "</u></b></font><br>")
                            End If
                        End If
                        If GenL3 <> Mid(FileSearch(iz), 11, 5) Then
                            '                 Group
                            GenL3 = Mid(FileSearch(iz), 11, 5)
                            PrintLine(98, "<br>")
                            If GenL3 <> "00001" Then
                                PrintLine(98, "<font color=#000000 size=3><b><i>" & GrpNames(Val(GenL3)) & "</i></b></font><br>")
                            End If
                        End If
                        PrintLine(98, "<p><font size=2>" & LineIn & "</font></p>")
                    End If
                End If
            Loop Until FileSearch(iz) = Nothing
            FileClose(98)
            ' Pass.txt receives the full path of the finished report before Form3 is shown and
            ' this form is hidden.
            FileOpen(1, Path & "Pass.txt", OpenMode.Output)
            PrintLine(1, Path & "Report.html")
            FileClose(1)
            Form3.Visible = True
            Me.Visible = False
        End If
        If X2 <> 254 Then
            '***  Contribute  ***
            If ActionBox.Text = "Contribute Information" Then
                ' "-----" in eaddress means no address is known. A non-blank answer is
                ' lower-cased, stored as Cfg(2) and written out with all of Cfg(1) to Cfg(25), one
                ' per line, to Config.dat. A blank answer saves nothing, but since eaddress then
                ' no longer equals "-----", this code does not ask again on a later click.
                If eaddress = "-----" Then
                    eaddress = InputBox("Please enter your email address for contributior credits:", "Contributor Update", "", -1, -1)
                    eaddress = LCase(Trim(eaddress))
                    If eaddress <> Nothing Then
                        Cfg(2) = eaddress
                        FileOpen(93, Path & "Config.dat", OpenMode.Output)
                        For XT As Integer = 1 To 25
                            PrintLine(93, Cfg(XT))
                        Next XT
                        FileClose(93)
                    End If
                End If
                ' X1 is the category and Manu the manufacturer. When Label1 reads "Manufacturer"
                ' the two boxes hold each other's roles, so the values are swapped.
                X1 = Trim(Mid(Category.Text, 1, 500))
                Manu = Trim(Mid(Manufacturer.Text, 1, 500))
                If Label1.Text = "Manufacturer" Then
                    X1 = Trim(Mid(Manufacturer.Text, 1, 500))
                    Manu = Trim(Mid(Category.Text, 1, 500))
                End If
                CTR = Manu
                ' Country is the text from after the first "(" up to, but not including, the last
                ' character, which assumes a closing ")" ends the name. "Acme (Japan)" gives jz =
                ' 6 and Country = Mid(CTR, 7, 12 - 6 - 1) = "Japan". Without "(" Country stays
                ' Nothing, and String.Replace with Nothing removes the ***COUNTRY*** placeholder.
                If Trim(CTR) <> Nothing Then
                    jz = 0
                    Do
                        jz = jz + 1
                    Loop Until Mid(CTR, jz, 1) = "(" Or jz = Len(CTR)
                    If Mid(CTR, jz, 1) = "(" Then
                        Country = Mid(CTR, jz + 1, Len(CTR) - jz - 1)
                        CTR = Trim(Mid(CTR, 1, jz - 1))
                    End If
                End If
                ' The Contribute template is copied line by line into Contribute.html, and every
                ' placeholder is replaced on every line. Category and manufacturer are cut to 199
                ' characters and group to 500. Item fields are blanked, while ***NUMBERED*** gets
                ' "N" and record and ID get "New".
                FileOpen(123, Path & "Contribute", OpenMode.Input)
                FileOpen(124, Path & "Contribute.html", OpenMode.Output)
                Do
                    EditLine = LineInput(123)
                    EditLine = EditLine.Replace("***RECORD***", "New")
                    EditLine = EditLine.Replace("***ID***", "New")
                    FieldText = X1
                    If Len(FieldText) > 199 Then FieldText = Trim(Mid(FieldText, 1, 199))
                    EditLine = EditLine.Replace("***CATEGORY***", FieldText)
                    FieldText = Manu
                    If Len(FieldText) > 199 Then FieldText = Trim(Mid(FieldText, 1, 199))
                    EditLine = EditLine.Replace("***MANUFACTURER***", FieldText)
                    EditLine = EditLine.Replace("***COUNTRY***", Country)
                    EditLine = EditLine.Replace("***GROUP***", Trim(Mid(Group.Text, 1, 500)))
                    EditLine = EditLine.Replace("***PRODUCT***", "")
                    EditLine = EditLine.Replace("***NOS***", "")
                    EditLine = EditLine.Replace("***DETAIL***", "")
                    EditLine = EditLine.Replace("***VARIATION***", "")
                    EditLine = EditLine.Replace("***PRODUCED***", "")
                    EditLine = EditLine.Replace("***NUMBERED***", "N")
                    EditLine = EditLine.Replace("***PART***", "")
                    EditLine = EditLine.Replace("***ASST***", "")
                    EditLine = EditLine.Replace("***UPC***", "")
                    EditLine = EditLine.Replace("***ISBN***", "")
                    EditLine = EditLine.Replace("***YEAR***", "")
                    EditLine = EditLine.Replace("***PRICE***", "")
                    EditLine = EditLine.Replace("***EXCLUSIVE***", "")
                    ' ***USER*** gets RegName unless its fifteenth character is "[", in which case
                    ' the placeholder is left empty.
                    If Mid(RegName, 15, 1) <> "[" Then EditLine = EditLine.Replace("***USER***", RegName) Else EditLine = EditLine.Replace("***USER***", "")
                    EditLine = EditLine.Replace("***EMAIL***", eaddress)
                    PrintLine(124, EditLine)
                Loop Until EOF(123) = True
                FileClose(123)
                FileClose(124)
                ' Uploads the filled page by FTP with the progress dialog shown (showUI True).
                ' LineIn then holds the address of the published page for the browser or Form3.
                My.Computer.Network.UploadFile(Path & "Contribute.html", New Uri("ftp://WelviLio.net/Contribute.html"), "<FTP_USER>", "<FTP_PASSWORD>", True, 120)
                LineIn = "http://www.WelviLio.net/database/contribute/Contribute/Contribute.html"
                ' With Cfg(12) = "1" the page opens in the default browser. Otherwise the URL is
                ' written to Pass.txt and Form3 shows it.
                If Cfg(12) = "1" Then
                    Call Process.Start(LineIn)
                Else
                    FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                    PrintLine(1, LineIn)
                    FileClose(1)
                    FormBack = 1
                    Me.Visible = False
                    Form3.Visible = True
                End If
                Exit Sub
            End If
            ' Deletion is not offered in the Catalog view. The checked slots are counted first:
            ' with none, the branch ends silently; otherwise the warning defaults to No.
            If ActionBox.Text = "Delete Items" And WorkBox.Text <> "Catalog" Then
                iz = 0
                If CheckBox1.Checked = True Then
                    iz = iz + 1
                End If
                If CheckBox2.Checked = True Then
                    iz = iz + 1
                End If
                If CheckBox3.Checked = True Then
                    iz = iz + 1
                End If
                If CheckBox4.Checked = True Then
                    iz = iz + 1
                End If
                If CheckBox5.Checked = True Then
                    iz = iz + 1
                End If
                If CheckBox6.Checked = True Then
                    iz = iz + 1
                End If
                If CheckBox7.Checked = True Then
                    iz = iz + 1
                End If
                If CheckBox8.Checked = True Then
                    iz = iz + 1
                End If
                If CheckBox9.Checked = True Then
                    iz = iz + 1
                End If
                If CheckBox10.Checked = True Then
                    iz = iz + 1
                End If
                If CheckBox11.Checked = True Then
                    iz = iz + 1
                End If
                If CheckBox12.Checked = True Then
                    iz = iz + 1
                End If
                If iz = 0 Then
                    Exit Sub
                End If
                X0 = "You are about to permanently delete " & Trim(Str(iz)) & " items from your list." & CR & "Do you want to proceed?"
                Menu = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
                TitleRes = "Record Deletion Warning"
                MsgResponse = MsgBox(X0, Menu, TitleRes)
                If MsgResponse = MsgBoxResult.No Then Exit Sub
                ' The five selections are saved here because the reload below blanks WorkBox; they
                ' are put back at the end.
                Dim CollCatS As String
                Dim CollMfgS As String
                Dim CollGrpS As String
                Dim PageS As String
                Dim WorkS As String
                CollCatS = Category.Text
                CollMfgS = Manufacturer.Text
                CollGrpS = Group.Text
                PageS = PageBox.Text
                WorkS = WorkBox.Text
                ' RecNoN holds each slot's index into Collection, so checked entries are blanked
                ' in place. Rewriting Database.dat then skips the blanks, which closes the gaps.
                If CheckBox1.Checked = True Then
                    Collection(Val(RecNo1.Text)) = Nothing
                    CheckBox1.Checked = False
                End If
                If CheckBox2.Checked = True Then
                    Collection(Val(RecNo2.Text)) = Nothing
                    CheckBox2.Checked = False
                End If
                If CheckBox3.Checked = True Then
                    Collection(Val(RecNo3.Text)) = Nothing
                    CheckBox3.Checked = False
                End If
                If CheckBox4.Checked = True Then
                    Collection(Val(RecNo4.Text)) = Nothing
                    CheckBox4.Checked = False
                End If
                If CheckBox5.Checked = True Then
                    Collection(Val(RecNo5.Text)) = Nothing
                    CheckBox5.Checked = False
                End If
                If CheckBox6.Checked = True Then
                    Collection(Val(RecNo6.Text)) = Nothing
                    CheckBox6.Checked = False
                End If
                If CheckBox7.Checked = True Then
                    Collection(Val(RecNo7.Text)) = Nothing
                    CheckBox7.Checked = False
                End If
                If CheckBox8.Checked = True Then
                    Collection(Val(RecNo8.Text)) = Nothing
                    CheckBox8.Checked = False
                End If
                If CheckBox9.Checked = True Then
                    Collection(Val(RecNo9.Text)) = Nothing
                    CheckBox9.Checked = False
                End If
                If CheckBox10.Checked = True Then
                    Collection(Val(RecNo10.Text)) = Nothing
                    CheckBox10.Checked = False
                End If
                If CheckBox11.Checked = True Then
                    Collection(Val(RecNo11.Text)) = Nothing
                    CheckBox11.Checked = False
                End If
                If CheckBox12.Checked = True Then
                    Collection(Val(RecNo12.Text)) = Nothing
                    CheckBox12.Checked = False
                End If
                FileOpen(1, Datapath & "Database.dat", OpenMode.Output)
                For iz = 0 To MaxIt
                    If Collection(iz) <> Nothing Then PrintLine(1, Collection(iz))
                Next
                FileClose(1)
                ' Collection is cleared and reloaded from the rewritten file, so its entries are
                ' contiguous from index 0 again. The Add branch's search for the first empty slot
                ' depends on that.
                Array.Clear(Collection, 0, MaxIt)
                WorkBox.Text = ""
                Application.DoEvents()
                ' Totals by list code, from the first two record characters: "01", "02", "03", and
                ' any code numerically above 3 counted together in Col04.
                Col01 = 0 : Col02 = 0 : Col03 = 0 : Col04 = 0
                iz = -1
                FileOpen(1, Datapath & "Database.dat", OpenMode.Input)
                Do Until EOF(1)
                    iz = iz + 1
                    Collection(iz) = LineInput(1)
                    If Collection(iz) <> Nothing Then
                        If Mid(Collection(iz), 1, 2) = "01" Then Col01 = Col01 + 1
                        If Mid(Collection(iz), 1, 2) = "02" Then Col02 = Col02 + 1
                        If Mid(Collection(iz), 1, 2) = "03" Then Col03 = Col03 + 1
                        If Val(Mid(Collection(iz), 1, 2)) > 3 Then
                            Col04 = Col04 + 1
                        End If
                    End If
                Loop
                FileClose(1)
                ' Generate.idx is read whole as 13 lines, entries 5 to 8 are replaced by the four
                ' totals and mirrored into About's labels, and the file is written back. The file
                ' must have at least 13 lines, and it is opened shared both times.
                FileOpen(200, Path & "Generate.idx", OpenMode.Input, , OpenShare.Shared)
                For XG As Integer = 1 To 13
                    Genfile(XG) = LineInput(200)
                Next XG
                FileClose(200)
                Genfile(5) = Trim(Str(Col01))
                About.CountCollection.Text = Genfile(5)
                Genfile(6) = Trim(Str(Col02))
                About.CountSpares.Text = Genfile(6)
                Genfile(7) = Trim(Str(Col03))
                About.CountWanted.Text = Genfile(7)
                Genfile(8) = Trim(Str(Col04))
                About.CountOther.Text = Genfile(8)
                FileOpen(200, Path & "Generate.idx", OpenMode.Output, , OpenShare.Shared)
                For XG As Integer = 1 To 13
                    PrintLine(200, Genfile(XG))
                Next XG
                FileClose(200)
                ' The images and Plus markers of all twelve slots are cleared because the entries
                ' behind them may have moved.
                PictureBox1.ImageLocation = Nothing
                PictureBox7.ImageLocation = Nothing
                PictureBox2.ImageLocation = Nothing
                PictureBox8.ImageLocation = Nothing
                PictureBox3.ImageLocation = Nothing
                PictureBox9.ImageLocation = Nothing
                PictureBox4.ImageLocation = Nothing
                PictureBox10.ImageLocation = Nothing
                PictureBox5.ImageLocation = Nothing
                PictureBox11.ImageLocation = Nothing
                PictureBox6.ImageLocation = Nothing
                PictureBox12.ImageLocation = Nothing
                Plus01.Visible = False
                Plus02.Visible = False
                Plus03.Visible = False
                Plus04.Visible = False
                Plus05.Visible = False
                Plus06.Visible = False
                Plus07.Visible = False
                Plus08.Visible = False
                Plus09.Visible = False
                Plus10.Visible = False
                Plus11.Visible = False
                Plus12.Visible = False
                ' Each restore is wrapped on its own, so an exception from one control does not
                ' stop the remaining ones from being restored.
                Try
                    WorkBox.Text = WorkS
                Catch ex As Exception
                End Try
                Try
                    Category.Text = CollCatS
                Catch ex As Exception
                End Try
                Try
                    Manufacturer.Text = CollMfgS
                Catch ex As Exception
                End Try
                Try
                    Group.Text = CollGrpS
                Catch ex As Exception
                End Try
                Try
                    PageBox.Text = PageS
                Catch ex As Exception
                End Try
            End If
            ' Unregistered use (RegStatus 0) is limited by the sum of the four totals shown on
            ' About. A total of 49 lets the add proceed, while 50 or more shows the message and
            ' ends.
            If Mid(ActionBox.Text, 1, 7) = "Add to " And RegStatus = 0 Then
                iz = Val(About.CountCollection.Text) + Val(About.CountSpares.Text) + Val(About.CountWanted.Text) + Val(About.CountOther.Text)
                If iz > 49 Then
                    MessageBox.Show("Sorry." & CR & "Unregistered databases may only store up to 50 items." & CR & "Please register the database to continue using this feature.")
                    Exit Sub
                End If
            End If
            If Mid(ActionBox.Text, 1, 7) = "Add to " Then
                ' Pass.txt is deleted first because the loop appends one block per item added to
                ' the collection list. Whether the file exists at the end decides if Form2 opens.
                If My.Computer.FileSystem.FileExists(Path & "Pass.txt") = True Then My.Computer.FileSystem.DeleteFile(Path & "Pass.txt")
                ' jz becomes the first empty Collection slot counting from 0, and new records are
                ' stored there one after another.
                jz = -1
                kz = 0
                Do
                    jz = jz + 1
                Loop Until Collection(jz) = Nothing
                CollCount(1) = RecNo1.Text
                CollCount(4) = RecNo4.Text
                CollCount(7) = RecNo7.Text
                CollCount(10) = RecNo10.Text
                CollCount(2) = RecNo2.Text
                CollCount(5) = RecNo5.Text
                CollCount(8) = RecNo8.Text
                CollCount(11) = RecNo11.Text
                CollCount(3) = RecNo3.Text
                CollCount(6) = RecNo6.Text
                CollCount(9) = RecNo9.Text
                CollCount(12) = RecNo12.Text
                For iz = 1 To 12 Step 1
                    XCollRec(iz) = Nothing
' The TerraZero loop left-pads the record number with zeros until it is six characters, so "123"
' becomes "000123".
TerraZero:
                    If Len(CollCount(iz)) < 6 Then CollCount(iz) = "0" & CollCount(iz)
                    If Len(CollCount(iz)) <> 6 Then GoTo TerraZero
                    ' Record layout: positions 1 to 2 hold the list code, taken from the last two
                    ' characters of ActionBox. Positions 3 to 10 hold TodayCalc characters 1 to 2,
                    ' 4 to 5 and 7 to 10, skipping 3 and 6. Positions 11 to 16 hold the padded
                    ' record number, which the checklist matching reads back, followed by the
                    ' fixed tail "A000000.00||".
                    LineIn = Mid(ActionBox.Text, Len(ActionBox.Text) - 1, 2) & Mid(TodayCalc, 1, 2) & Mid(TodayCalc, 4, 2) & Mid(TodayCalc, 7, 4) & CollCount(iz) & "A000000.00||"
                    ' A slot is stored only when it is checked and its RecNo is not "000". jz
                    ' advances after the store, so XCollRec gets the index just written (jz - 1),
                    ' and kz counts the items added.
                    If iz = 1 And CheckBox1.Checked = True And RecNo1.Text <> "000" Then
                        Collection(jz) = LineIn
                        jz = jz + 1
                        CheckBox1.Checked = False
                        kz = kz + 1
                        XCollRec(1) = Trim(Str(jz - 1))
                    End If
                    If iz = 2 And CheckBox2.Checked = True And RecNo2.Text <> "000" Then
                        Collection(jz) = LineIn
                        jz = jz + 1
                        CheckBox2.Checked = False
                        kz = kz + 1
                        XCollRec(2) = Trim(Str(jz - 1))
                    End If
                    If iz = 3 And CheckBox3.Checked = True And RecNo3.Text <> "000" Then
                        Collection(jz) = LineIn
                        jz = jz + 1
                        CheckBox3.Checked = False
                        kz = kz + 1
                        XCollRec(3) = Trim(Str(jz - 1))
                    End If
                    If iz = 4 And CheckBox4.Checked = True And RecNo4.Text <> "000" Then
                        Collection(jz) = LineIn
                        jz = jz + 1
                        CheckBox4.Checked = False
                        kz = kz + 1
                        XCollRec(4) = Trim(Str(jz - 1))
                    End If
                    If iz = 5 And CheckBox5.Checked = True And RecNo5.Text <> "000" Then
                        Collection(jz) = LineIn
                        jz = jz + 1
                        CheckBox5.Checked = False
                        kz = kz + 1
                        XCollRec(5) = Trim(Str(jz - 1))
                    End If
                    If iz = 6 And CheckBox6.Checked = True And RecNo6.Text <> "000" Then
                        Collection(jz) = LineIn
                        jz = jz + 1
                        CheckBox6.Checked = False
                        kz = kz + 1
                        XCollRec(6) = Trim(Str(jz - 1))
                    End If
                    If iz = 7 And CheckBox7.Checked = True And RecNo7.Text <> "000" Then
                        Collection(jz) = LineIn
                        jz = jz + 1
                        CheckBox7.Checked = False
                        kz = kz + 1
                        XCollRec(7) = Trim(Str(jz - 1))
                    End If
                    If iz = 8 And CheckBox8.Checked = True And RecNo8.Text <> "000" Then
                        Collection(jz) = LineIn
                        jz = jz + 1
                        CheckBox8.Checked = False
                        kz = kz + 1
                        XCollRec(8) = Trim(Str(jz - 1))
                    End If
                    If iz = 9 And CheckBox9.Checked = True And RecNo9.Text <> "000" Then
                        Collection(jz) = LineIn
                        jz = jz + 1
                        CheckBox9.Checked = False
                        kz = kz + 1
                        XCollRec(9) = Trim(Str(jz - 1))
                    End If
                    If iz = 10 And CheckBox10.Checked = True And RecNo10.Text <> "000" Then
                        Collection(jz) = LineIn
                        jz = jz + 1
                        CheckBox10.Checked = False
                        kz = kz + 1
                        XCollRec(10) = Trim(Str(jz - 1))
                    End If
                    If iz = 11 And CheckBox11.Checked = True And RecNo11.Text <> "000" Then
                        Collection(jz) = LineIn
                        jz = jz + 1
                        CheckBox11.Checked = False
                        kz = kz + 1
                        XCollRec(11) = Trim(Str(jz - 1))
                    End If
                    If iz = 12 And CheckBox12.Checked = True And RecNo12.Text <> "000" Then
                        Collection(jz) = LineIn
                        jz = jz + 1
                        CheckBox12.Checked = False
                        kz = kz + 1
                        XCollRec(12) = Trim(Str(jz - 1))
                    End If
                    ' Only "Add to Collection" appends an item block for Form2. It uses the same
                    ' 35-line layout as the Edit branch, but its last eight lines carry defaults
                    ' ("01", the current TodayCalc, the new index, "A", "0", "00000.00" and two
                    ' blanks) in place of XCollNo, XAcq, XCollRec, XCnd1, XCnd2, XPaid, XURL and
                    ' XNotes.
                    If XCollRec(iz) <> Nothing And Mid(ActionBox.Text, 1, 17) = "Add to Collection" Then
                        FileOpen(1, Path & "Pass.txt", OpenMode.Append)
                        PrintLine(1, XCategory(iz))
                        PrintLine(1, XManufacturer(iz))
                        PrintLine(1, XGroup(iz))
                        PrintLine(1, XName(iz))
                        PrintLine(1, Trim(Str(PhotoStatus)))
                        PrintLine(1, XDetail(iz))
                        PrintLine(1, XVariation(iz))
                        PrintLine(1, XWave(iz))
                        PrintLine(1, XAsst(iz))
                        PrintLine(1, XPartNo(iz))
                        PrintLine(1, XUPC(iz))
                        PrintLine(1, XISBN(iz))
                        PrintLine(1, XNIS(iz))
                        PrintLine(1, XProduced(iz))
                        PrintLine(1, XNumbered(iz))
                        PrintLine(1, XYear(iz))
                        PrintLine(1, XExclusive(iz))
                        PrintLine(1, XLMC(iz))
                        PrintLine(1, XLWP(iz))
                        PrintLine(1, XMIP(iz))
                        PrintLine(1, XMISP(iz))
                        PrintLine(1, XDataC(iz))
                        PrintLine(1, XPhotoC(iz))
                        PrintLine(1, XBookNo(iz))
                        PrintLine(1, XPageNo(iz))
                        PrintLine(1, XImg(iz))
                        PrintLine(1, XRecNo(iz))
                        PrintLine(1, "01")
                        PrintLine(1, TodayCalc)
                        PrintLine(1, XCollRec(iz))
                        PrintLine(1, "A")
                        PrintLine(1, "0")
                        PrintLine(1, "00000.00")
                        PrintLine(1, "")
                        PrintLine(1, "")
                        FileClose(1)
                    End If
                Next iz
                ' Database.dat is rewritten from Collection, skipping empty slots, so the added
                ' records are on disk before the totals are recomputed.
                FileOpen(1, Datapath & "Database.dat", OpenMode.Output)
                For iz = 0 To MaxIt
                    If Collection(iz) <> Nothing Then PrintLine(1, Collection(iz))
                Next
                FileClose(1)
                ' A non-zero CommTalk enables a summary. The list name comes from CollChoice,
                ' indexed by the two digits ending ActionBox, so "02" reads CollChoice(2).
                If CommTalk <> 0 Then
                    If kz > 0 Then MessageBox.Show(Trim(Str(kz)) & " item(s) added to " + CollChoice(Val(Mid(ActionBox.Text, Len(ActionBox.Text) - 1, 2))))
                    If kz = 0 Then MsgBox("0 items added to " + CollChoice(Val(Mid(ActionBox.Text, Len(ActionBox.Text) - 1, 2))) + CR + "To select items, click the check box on their image.", MsgBoxStyle.Information, "No Items Selected")
                End If
                ' The four totals are recomputed after the additions and saved through
                ' Generate.idx and About, the same way as in the Delete branch.
                Col01 = 0 : Col02 = 0 : Col03 = 0 : Col04 = 0
                jz = 0
                For iz = 1 To MaxIt Step 1
                    If Collection(iz) <> Nothing Then
                        If Mid(Collection(iz), 1, 2) = "01" Then Col01 = Col01 + 1
                        If Mid(Collection(iz), 1, 2) = "02" Then Col02 = Col02 + 1
                        If Mid(Collection(iz), 1, 2) = "03" Then Col03 = Col03 + 1
                        If Val(Mid(Collection(iz), 1, 2)) > 3 Then
                            Col04 = Col04 + 1
                        End If
                    End If
                Next iz
                FileOpen(200, Path & "Generate.idx", OpenMode.Input, , OpenShare.Shared)
                For XG As Integer = 1 To 13
                    Genfile(XG) = LineInput(200)
                Next XG
                FileClose(200)
                Genfile(5) = Trim(Str(Col01))
                About.CountCollection.Text = Genfile(5)
                Genfile(6) = Trim(Str(Col02))
                About.CountSpares.Text = Genfile(6)
                Genfile(7) = Trim(Str(Col03))
                About.CountWanted.Text = Genfile(7)
                Genfile(8) = Trim(Str(Col04))
                About.CountOther.Text = Genfile(8)
                FileOpen(200, Path & "Generate.idx", OpenMode.Output, , OpenShare.Shared)
                For XG As Integer = 1 To 13
                    PrintLine(200, Genfile(XG))
                Next XG
                FileClose(200)
                ' Pass.txt exists here only if at least one item block was appended above. Form2
                ' then opens with FormFlip set to 1.
                If My.Computer.FileSystem.FileExists(Path & "Pass.txt") = True Then
                    FormFlip = 1
                    Me.Visible = False
                    Form2.Visible = True
                End If
            End If
            ' Pass.txt is recreated even when nothing is checked. For each checked slot, its RecNo
            ' value becomes XCollRec and a 35-line block is written, whose last eight lines carry
            ' the item's stored collection fields.
            If ActionBox.Text = "Edit Items" Then
                kz = 0
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                For iz = 1 To 12
                    jz = 0
                    If iz = 1 And CheckBox1.Checked = True Then
                        kz = Val(RecNo1.Text)
                        CheckBox1.Checked = False
                        jz = 1
                    End If
                    If iz = 2 And CheckBox2.Checked = True Then
                        kz = Val(RecNo2.Text)
                        CheckBox2.Checked = False
                        jz = 1
                    End If
                    If iz = 3 And CheckBox3.Checked = True Then
                        kz = Val(RecNo3.Text)
                        CheckBox3.Checked = False
                        jz = 1
                    End If
                    If iz = 4 And CheckBox4.Checked = True Then
                        kz = Val(RecNo4.Text)
                        CheckBox4.Checked = False
                        jz = 1
                    End If
                    If iz = 5 And CheckBox5.Checked = True Then
                        kz = Val(RecNo5.Text)
                        CheckBox5.Checked = False
                        jz = 1
                    End If
                    If iz = 6 And CheckBox6.Checked = True Then
                        kz = Val(RecNo6.Text)
                        CheckBox6.Checked = False
                        jz = 1
                    End If
                    If iz = 7 And CheckBox7.Checked = True Then
                        kz = Val(RecNo7.Text)
                        CheckBox7.Checked = False
                        jz = 1
                    End If
                    If iz = 8 And CheckBox8.Checked = True Then
                        kz = Val(RecNo8.Text)
                        CheckBox8.Checked = False
                        jz = 1
                    End If
                    If iz = 9 And CheckBox9.Checked = True Then
                        kz = Val(RecNo9.Text)
                        CheckBox9.Checked = False
                        jz = 1
                    End If
                    If iz = 10 And CheckBox10.Checked = True Then
                        kz = Val(RecNo10.Text)
                        CheckBox10.Checked = False
                        jz = 1
                    End If
                    If iz = 11 And CheckBox11.Checked = True Then
                        kz = Val(RecNo11.Text)
                        CheckBox11.Checked = False
                        jz = 1
                    End If
                    If iz = 12 And CheckBox12.Checked = True Then
                        kz = Val(RecNo12.Text)
                        CheckBox12.Checked = False
                        jz = 1
                    End If
                    If jz <> 0 Then
                        jz = Val(PageBox.Text) * 12 - (12 - iz)
                        XCollRec(iz) = Trim(Str(kz))
                        PrintLine(1, XCategory(iz))
                        PrintLine(1, XManufacturer(iz))
                        PrintLine(1, XGroup(iz))
                        PrintLine(1, XName(iz))
                        PrintLine(1, Trim(Str(PhotoStatus)))
                        PrintLine(1, XDetail(iz))
                        PrintLine(1, XVariation(iz))
                        PrintLine(1, XWave(iz))
                        PrintLine(1, XAsst(iz))
                        PrintLine(1, XPartNo(iz))
                        PrintLine(1, XUPC(iz))
                        PrintLine(1, XISBN(iz))
                        PrintLine(1, XNIS(iz))
                        PrintLine(1, XProduced(iz))
                        PrintLine(1, XNumbered(iz))
                        PrintLine(1, XYear(iz))
                        PrintLine(1, XExclusive(iz))
                        PrintLine(1, XLMC(iz))
                        PrintLine(1, XLWP(iz))
                        PrintLine(1, XMIP(iz))
                        PrintLine(1, XMISP(iz))
                        PrintLine(1, XDataC(iz))
                        PrintLine(1, XPhotoC(iz))
                        PrintLine(1, XBookNo(iz))
                        PrintLine(1, XPageNo(iz))
                        PrintLine(1, XImg(iz))
                        PrintLine(1, XRecNo(iz))
                        PrintLine(1, XCollNo(iz))
                        PrintLine(1, XAcq(iz))
                        PrintLine(1, XCollRec(iz))
                        PrintLine(1, XCnd1(iz))
                        PrintLine(1, XCnd2(iz))
                        PrintLine(1, XPaid(iz))
                        PrintLine(1, XURL(iz))
                        PrintLine(1, XNotes(iz))
                    End If
                Next
                FileClose(1)
                ' kz keeps the record number of the last checked slot, so it is 0 when no box was
                ' checked. The empty Pass.txt is then left behind and Form2 is not shown.
                If kz = 0 Then
                    MessageBox.Show("No Items Marked for Editing.")
                    Exit Sub
                End If
                FormFlip = 1
                Me.Visible = False
                Form2.Visible = True
            End If
        End If
    End Sub
End Class
