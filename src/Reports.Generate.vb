' Builds an HTML collection report from the temporary discard.dat record file when Button2 is
' clicked. The lines are counted, loaded into an array and sorted so that records sharing the
' leading category, maker and group codes sit together. Each record is then split into
' fixed-position codes, "|"-separated fields and a fixed-width block, and written as one table
' row, with category, maker and group headings emitted whenever those codes change. Running
' category and collection totals are written as subtotal and grand-total tables, Report.html is
' closed and Form3 is shown. Every exit, including validation failures and caught errors, ends at
' the Leave label, which deletes discard.dat.
Partial Public Class Reports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All the work happens inline here. It uses Path, Q, CSign, CVal, LMCcvt and CVTx, which are
    ''' declared outside this method, and takes heading names from Form1's CatNames, MfgNames and
    ''' GrpNames arrays, indexed by the numeric codes in each record.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' B is read only inside the comma check on the second field, which always sets it before
        ' testing it.
        Dim B As Integer
        B = 0
        ' Any search text other than the "search" placeholder makes Form1's SearchOff button run
        ' before the report is built.
        If Not Form1.Searchbox.Text = "search" Then Form1.SearchOff.PerformClick()

        'Report based on category checkboxes
        If CatSel.Visible = True And CatSel.Text = "" Then
            ' The GoTo still runs the Leave cleanup, so discard.dat is deleted here too, and a
            ' retry without recreating the file stops at the existence check below.
            MessageBox.Show("Please checkmark 'All Categories' or else select a specific category from dropdown selection box.")
            GoTo Leave
        End If

        'Check for existance of Discard.dat temp file, used to generate Sort/Index file
        If My.Computer.FileSystem.FileExists(Path & "discard.dat") = False Then
            MessageBox.Show("Please Re-Select A Category For This Report.")
            GoTo Leave
        End If

        Try
            Form1.FormBack = 3
            Dim ReportCNT, Counter1, Counter2, Counter3 As Long
            Dim LastCatNo, LastMakNo, LastGrpNo As String
            Dim j, CatTL, CatPL, SubTL, SubPL As Double
            ReportCNT = 0
            Counter1 = 0
            Counter2 = 0
            Counter3 = 0
            ' Q is a double-quote character. It quotes HTML attribute values and is also the
            ' starting value of the three "last code" markers; a one-character string can never
            ' equal a five-character code, so the first record always opens a category, a maker
            ' and a group.
            Q = Chr(34)
            LastCatNo = Q
            LastMakNo = Q
            LastGrpNo = Q
            ' A CatTL of -1 marks "no category printed yet" and suppresses the subtotal before the
            ' first heading. Each new heading resets it to 0. SubTL and SubPL are collection
            ' totals and are never reset.
            CatTL = -1
            CatPL = 0
            SubTL = 0
            SubPL = 0

            Dim Des, Val2, Wlp, Lps, Ime, Nte, Yr, Mrk, ValLMC, ValLWP, ValMIP, ValMISP, _
                Num, Cnd, Val1, Pai, Prt, Notes As String

            Des = ""
            Val2 = ""
            Wlp = ""
            Lps = ""
            Ime = ""
            Nte = ""
            Yr = ""
            Mrk = ""
            ValLMC = ""
            ValLWP = ""
            ValMIP = ""
            ValMISP = ""
            Num = ""
            Cnd = ""
            Val1 = ""
            Pai = ""
            Prt = ""
            Notes = ""

            'Count number of records as ReportCNT
            FileOpen(1, Path & "discard.dat", OpenMode.Input)
            ' The loop body runs before EOF is tested, so the file is expected to hold at least
            ' one line. ReportCNT ends equal to the number of lines read.
            ReportCNT = 0
            Do
                ReportCNT = ReportCNT + 1
                LineInput(1)
            Loop Until EOF(1)
            FileClose(1)

            'Assign Discard.dat line contents to Report string array
            Dim Report(ReportCNT) As String

            ' Report is declared with upper bound ReportCNT, so slots 1 to ReportCNT receive the
            ' lines and slot 0 stays Nothing.
            FileOpen(1, Path & "discard.dat", OpenMode.Input)
            Counter1 = 0
            Do
                Counter1 = Counter1 + 1
                Report(Counter1) = LineInput(1)
            Loop Until EOF(1)
            FileClose(1)
            ' The default comparer orders Nothing before any string, so the empty slot stays at
            ' index 0 and the sorted lines remain in 1 to ReportCNT. Whole lines are compared, so
            ' the five-character category, maker and group codes at the front decide the order,
            ' which the heading logic below relies on.
            Array.Sort(Report) 'Sort/Index

            ' File number 1 is free again after the counting and loading passes close it. Output
            ' mode replaces any earlier Report.html.
            FileOpen(1, Path & "Report.html", OpenMode.Output) 'Start Save Report Printoutput

            PrintLine(1, "<html>")
            PrintLine(1, "<head>")
            PrintLine(1, "<title>")
            PrintLine(1, "</title>")
            ' Exactly one stylesheet link is written: "Custom" picks Report.css and any other
            ' style text picks Default.css, both addressed by the Path prefix.
            If Report_Style.Text = "Custom" Then PrintLine(1, "<link rel=" & Q & "stylesheet" & Q & " href=" & _
                                                           Q & Path & "Report.css" & Q & " type=" & Q & "text/css" & Q & ">")
            If Report_Style.Text <> "Custom" Then PrintLine(1, "<link rel=" & Q & "stylesheet" & Q & " href=" & _
                                                            Q & Path & "Default.css" & Q & " type=" & Q & "text/css" & Q & ">")
            PrintLine(1, "</head>")

            ' Lines that fail the category filter are skipped entirely, so they add nothing to any
            ' total and open no heading.
            For Counter1 = 1 To ReportCNT

                ' With Which checked every record passes. Otherwise characters 1–5, turned into a
                ' number with Val and CInt, index Form1.CatNames, and that name must equal
                ' CatSel.Text exactly.
                If Which.Checked = True Or (Which.Checked = False And CatSel.Text = Form1.CatNames(CInt(Val(Mid(Report(Counter1), 1, 5))))) Then

                    ' A heading is opened only when the category code differs from the previous
                    ' record's. Because the lines are sorted, each category's records are
                    ' contiguous and its heading appears once.
                    If (Form1.CatNames(CInt(Val(Mid(Report(Counter1), 1, 5)))) = CatSel.Text Or Which.Checked = True) AndAlso LastCatNo <> Mid(Report(Counter1), 1, 5) Then

                        ' The previous category's subtotal is written just before the next
                        ' heading. The -1 sentinel skips this for the first category.
                        If CatTL > -1 Then 'Category Total Information
                            If Report_Style.Text = "Default" Or Checked_Value.Checked = True Or Checked_Paid.Checked = True Then
                                Print(1, "<table width=100%><tr><td align=right class=" & Q & "inv" & Q & ">")
                                Print(1, "Sub-Total for <b><i>" & Form1.CatNames(Val(LastCatNo)) & "</i></b>... ")
                                If Report_Style.Text = "Default" Or Checked_Value.Checked = True Then
                                    ' Str puts a leading space before a non-negative number. For
                                    ' two decimals the code appends ".00" when there is no point,
                                    ' pads with "00" and keeps two characters after the point. So
                                    ' 12.5 gives " 12.5", then " 12.500", then " 12.50"; 7 gives "
                                    ' 7.00"; and 12.999 gives " 12.99", because the value is cut,
                                    ' not rounded. With the "¥" sign everything from the point
                                    ' onward is dropped, so 12.5 gives " 12".
                                    LMCcvt = Str(CatTL)
                                    If CSign <> "¥" Then       '2 Decimals
                                        CVTx = InStr(LMCcvt, ".")
                                        If CVTx = 0 Then LMCcvt = LMCcvt & ".00"
                                        LMCcvt = LMCcvt & "00"
                                        CVTx = InStr(LMCcvt, ".")
                                        LMCcvt = Mid(LMCcvt, 1, CVTx + 2)
                                    End If
                                    If CSign = "¥" Then    '0 Decimals
                                        CVTx = InStr(LMCcvt, ".")
                                        If CVTx > 0 Then LMCcvt = Mid(LMCcvt, 1, CVTx - 1)
                                    End If
                                    Print(1, "Estimated Value: " & CSign & LMCcvt & "  ")
                                End If
                                If Report_Style.Text = "Default" Or Checked_Paid.Checked = True Then
                                    ' The paid subtotal uses the same string cutting as the
                                    ' estimated value.
                                    LMCcvt = Str(CatPL)
                                    If CSign <> "¥" Then       '2 Decimals
                                        CVTx = InStr(LMCcvt, ".")
                                        If CVTx = 0 Then LMCcvt = LMCcvt & ".00"
                                        LMCcvt = LMCcvt & "00"
                                        CVTx = InStr(LMCcvt, ".")
                                        LMCcvt = Mid(LMCcvt, 1, CVTx + 2)
                                    End If
                                    If CSign = "¥" Then    '0 Decimals
                                        CVTx = InStr(LMCcvt, ".")
                                        If CVTx > 0 Then LMCcvt = Mid(LMCcvt, 1, CVTx - 1)
                                    End If
                                    Print(1, "Amount Paid: " & CSign & LMCcvt)                                 'total here!
                                End If
                                PrintLine(1, "</td></tr></table><br>")
                            End If
                        End If

                        ' Both category totals restart at zero for the new category. Only the
                        ' collection totals carry across categories.
                        CatTL = 0
                        CatPL = 0
                        LastCatNo = Mid(Report(Counter1), 1, 5) ' New category handler
                        Print(1, "<span class=" & Q & "cat" & Q & "><br>" & Form1.CatNames(CInt(Val(LastCatNo))) & "</span><br>")

                        ' Resetting the maker and group markers to Q forces both headings to print
                        ' again under the new category, even when the codes repeat.
                        LastMakNo = Q
                        LastGrpNo = Q
                    End If
                    ' The maker heading depends on characters 6–10. A name of "-" suppresses the
                    ' heading and its line break, but LastMakNo is still updated.
                    If LastMakNo <> Mid(Report(Counter1), 6, 5) Then
                        LastMakNo = Mid(Report(Counter1), 6, 5)                 ' Maker Handler
                        If Form1.MfgNames(CInt(Val(Mid(Report(Counter1), 6, 5)))) <> "-" _
                        Then Print(1, "<br><span class=" & Q & "man" & Q & ">" & Form1.MfgNames(CInt(Val(Mid(Report(Counter1), 6, 5)))) & "</span>")

                        If Form1.MfgNames(CInt(Val(Mid(Report(Counter1), 6, 5)))) <> "-" _
                        Then Print(1, "<br>")
                        ' A maker change also resets the group marker, so the group heading
                        ' repeats under each maker.
                        LastGrpNo = Q
                    End If
                    ' Characters 11–15 index GrpNames. As with makers, a name of "-" prints
                    ' nothing.
                    If LastGrpNo <> Mid(Report(Counter1), 11, 5) Then
                        LastGrpNo = Mid(Report(Counter1), 11, 5)                 ' Group Handler
                        If Form1.GrpNames(CInt(Val(Mid(Report(Counter1), 11, 5)))) <> "-" _
                        Then Print(1, "<br><span class=" & Q & "grp" & Q & ">" & Form1.GrpNames(CInt(Val(Mid(Report(Counter1), 11, 5)))) & "</span><br>")
                    End If

                    ' Every parsed field is cleared for each record, so a value can't carry over
                    ' from the previous line.
                    Des = "" : Val2 = "" : Wlp = "" : Lps = "" : Ime = "" : Nte = ""
                    Yr = "" : Mrk = "" : ValLMC = "" : ValLWP = "" : ValMIP = "" : ValMISP = ""
                    Num = "" : Cnd = "" : Val1 = "" : Pai = "" : Prt = "" : Notes = ""

                    ' In each scan, Counter3 holds the position of the previous "|" (16 before the
                    ' first field) and Counter2 advances to the next "|". The field is the text
                    ' between them, or empty when the two are adjacent. For example, if the first
                    ' "|" after position 16 is at 24, Des is characters 17–23. Each scan needs a
                    ' later "|" in the line, because the loop stops only on that character.
                    Counter3 = 16
                    Counter2 = 16
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    If Counter2 = Counter3 + 1 Then Des = "" Else Des = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1) ' description

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    ' Val2 is the second "|"-separated field. It is added to the description
                    ' later, with or without a leading comma depending on how it starts.
                    If Counter2 = Counter3 + 1 Then Val2 = "" Else Val2 = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1)

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    If Counter2 = Counter3 + 1 Then Wlp = "" Else Wlp = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1)

                    'skip five unused fields
                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    ' Lps comes right after the five skipped fields and is later shown in small
                    ' bracketed text.
                    If Counter2 = Counter3 + 1 Then Lps = "" Else Lps = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1)

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    If Counter2 = Counter3 + 1 Then Ime = "" Else Ime = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1) ' limited to

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    If Counter2 = Counter3 + 1 Then Nte = "" Else Nte = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1) ' numbered

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    If Counter2 = Counter3 + 1 Then Yr = "" Else Yr = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1) ' year

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    If Counter2 = Counter3 + 1 Then Mrk = "" Else Mrk = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1) ' exclusive

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    ' These four fields are the price bases for the estimated value: condition D
                    ' uses ValLMC, C uses ValLWP, B uses ValMIP and A uses ValMISP.
                    If Counter2 = Counter3 + 1 Then ValLMC = "" Else ValLMC = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1)

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    If Counter2 = Counter3 + 1 Then ValLWP = "" Else ValLWP = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1)

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    If Counter2 = Counter3 + 1 Then ValMIP = "" Else ValMIP = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1)

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    If Counter2 = Counter3 + 1 Then ValMISP = "" Else ValMISP = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1)

                    'skip six unused fields
                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"

                    ' After the six skipped fields the data is fixed-width. Taking P as the
                    ' position of the last "|" found, Num is read from P+3 to P+10, Cnd at P+17,
                    ' Val1 at P+18 and Pai from P+19 to P+26. Positions P+1, P+2 and P+11 to P+16
                    ' are never read.
                    Counter3 = Counter2 + 1
                    Counter2 = Counter3 + 2      'skip two slots for now
                    Counter3 = Counter2
                    Num = Mid(Report(Counter1), Counter3, 8) 'the date
                    ' Num's eight characters are later rewritten as characters 1–2, 3–4 and 7–8
                    ' joined by slashes; characters 5–6 are dropped.
                    Counter2 = Counter3 + 8
                    Counter3 = Counter2
                    Counter2 = Counter3 + 6      'skip six slots for now
                    Counter3 = Counter2
                    Cnd = Mid(Report(Counter1), Counter3, 1) '  condition
                    Counter2 = Counter3 + 1
                    Counter3 = Counter2
                    Val1 = Mid(Report(Counter1), Counter3, 1) '  grade
                    Counter2 = Counter3 + 1
                    Counter3 = Counter2
                    Pai = Mid(Report(Counter1), Counter3, 8) '  paid
                    ' Counter2 moves only 7 past the start of Pai, to P+26, so the next "|" scan
                    ' starts at P+27, where the photo link field begins.
                    Counter2 = Counter3 + 7
                    Counter3 = Counter2

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    If Counter2 = Counter3 + 1 Then Prt = "" Else Prt = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1) ' photo link

                    Counter3 = Counter2
                    Do
                        Counter2 = Counter2 + 1
                    Loop Until Mid(Report(Counter1), Counter2, 1) = "|"
                    If Counter2 = Counter3 + 1 Then Notes = "" Else Notes = Mid(Report(Counter1), Counter3 + 1, Counter2 - Counter3 - 1) ' notes

                    'Calculate estimated value from condition and grade
                    If Val1 = "0" Then Val1 = "10"
                    ' A grade of "0" was turned into "10" just above, so j = base / 10 × grade ×
                    ' CVal. For example, condition "B", ValMIP "40", grade "7" and CVal "1" give
                    ' 40 / 10 × 7 × 1 = 28. Any condition other than A–D leaves j at 0, and Val
                    ' turns an empty base into 0.
                    j = 0
                    If Cnd = "A" Then j = (Val(ValMISP) / 10) * Val(Val1) * Val(CVal)
                    If Cnd = "B" Then j = (Val(ValMIP) / 10) * Val(Val1) * Val(CVal)
                    If Cnd = "C" Then j = (Val(ValLWP) / 10) * Val(Val1) * Val(CVal)
                    If Cnd = "D" Then j = (Val(ValLMC) / 10) * Val(Val1) * Val(CVal)

                    'Convert Num format to desired format
                    Num = Mid(Num, 1, 2) & "/" & Mid(Num, 3, 2) & "/" & Mid(Num, 7, 2)

                    ' Leading zeros are stripped one at a time, so "00012.50" becomes "12.50". An
                    ' all-zero value ends as "", because Mid of an empty string is not "0", and
                    ' Val later reads that as 0.
                    Do : If Mid(Pai, 1, 1) = "0" Then Pai = Microsoft.VisualBasic.Right(Pai, Len(Pai) - 1)
                    Loop Until Mid(Pai, 1, 1) <> "0"
                    ' A purely fractional amount gets one zero back: "00000.50" becomes ".50" and
                    ' then "0.50".
                    If Mid(Pai, 1, 1) = "." Then Pai = "0" & Pai

                    ' In "¥" mode the fraction is cut off. In other modes Pai is printed as stored
                    ' after zero stripping, not padded to two decimals.
                    If CSign = "¥" Then       '0 Decimals
                        CVTx = InStr(Pai, ".")
                        If CVTx > 0 Then Pai = Mid(Pai, 1, CVTx - 1)
                    End If

                    ' Prt is inserted unquoted as the href, and the link text is the description
                    ' in brackets.
                    If PhotoLink.Checked = True And Prt <> "" Then Des = "<a href=" & Prt & _
                        " target=_away>[" & Des & "]</a>" 'Photolink

                    ' The description becomes the opening of the first table cell. Checklist mode
                    ' adds a 30-wide cell holding "___" in front. The span opened here is closed
                    ' when the content section prints.
                    If Checklist.Checked = True Then Des = "<td align=left valign=top width=30><span class=" & Q & "des" & Q & ">___</span></td><td align=left valign=top width=*><span class=" & Q & "des" & Q & ">" & Des
                    If Checklist.Checked = False Then Des = "<td align=left valign=top width=*><span class=" & Q & "des" & Q & ">" & Des

                    Lps = Trim(Lps)
                    ' Lps is appended only when it is not blank after trimming.
                    If Len(Lps) > 0 Then Des = Des & " <font size=-2>[" & Lps & "]</font>"

                    ' A Val2 longer than four characters gets ", " in front unless it starts with
                    ' "with", "for " or "includ" in any case. So "boxed set" becomes ", boxed
                    ' set", while "with case" is appended directly. Values of four characters or
                    ' fewer are appended as they are.
                    If Len(Val2) > 4 Then
                        B = 1
                        If LCase(Mid(Val2, 1, 4)) = "with" Then B = 0
                        If LCase(Mid(Val2, 1, 4)) = "for " Then B = 0
                        If LCase(Mid(Val2, 1, 6)) = "includ" Then B = 0
                        If B = 1 Then Val2 = ", " & Val2
                    End If
                    Des = Des & Val2

                    ' The remaining parts are appended in a fixed order: Wlp, the limited-to text,
                    ' ", numbered" only for "Y", then the exclusive text.
                    If Len(Wlp) > 0 Then Wlp = ", " & Wlp
                    Des = Des & Wlp
                    If Ime <> "" Then Des = Des & ", limited to " & Ime
                    If Nte = "Y" Then Des = Des & ", numbered"
                    If Mrk <> "" Then Des = Des & " " & Mrk & " exclusive"

                    Print(1, "<table width=100%><tr>") ' Print info to file
                    '------------------Content Section--------------------

                    Des = Replace(Des, "''", Q)
                    ' These replacements run on the fully assembled text, anchor included. Doubled
                    ' single quotes become Q, and every "^" is removed.
                    Des = Des.Replace("^", "")

                    Print(1, Des & "</span>")

                    ' The year is printed only when non-empty. Notes are printed whenever their
                    ' box is checked, even when empty.
                    If Checked_Year.Checked = True AndAlso Yr <> "" Then Print(1, "<span class=" & Q & "dat" & Q & "> (" & Yr & ")</span>")
                    If Checked_Notes.Checked = True Then Print(1, "<span class=" & Q & "not" & Q & "> " & Notes & "</span>")
                    PrintLine(1, "</td>")

                    ' Num is printed here in its slash form.
                    If Checked_Added.Checked = True Then
                        Print(1, "<td width=5% align=right valign=bottom>")
                        Print(1, "<span class=" & Q & "add" & Q & "> " & Num & "</span>")
                        Print(1, "</td>")
                    End If

                    '--------------Value/Condition Section--------------------

                    If Checked_Condition.Checked = True Then
                        ' The label follows the Cnd letter. Any other letter prints no label, but
                        ' "C-" and the grade still follow.
                        Print(1, "<td width=8% align=right valign=bottom>")
                        Print(1, "<span class=" & Q & "con" & Q & ">")
                        If Cnd = "A" Then Print(1, "MISP ")
                        If Cnd = "B" Then Print(1, "MIP ")
                        If Cnd = "C" Then Print(1, "LWP ")
                        If Cnd = "D" Then Print(1, "LMC ")
                        ' The grade was already mapped from "0" to "10" before the estimate, so
                        ' this repeat changes nothing further.
                        If Val1 = "0" Then Val1 = "10"
                        Print(1, "C-" & Val1)
                        Print(1, "</span></td>")
                    End If

                    If Checked_Value.Checked = True Then
                        Print(1, "<td width=10% align=right valign=bottom>")
                        ' Trim removes Str's leading space before the same two-decimal or
                        ' zero-decimal cut, so 28 prints as "28.00".
                        LMCcvt = Trim(Str(j))
                        If CSign <> "¥" Then   '2 Decimal positions
                            CVTx = InStr(LMCcvt, ".")
                            If CVTx = 0 Then LMCcvt = LMCcvt & ".00"
                            LMCcvt = LMCcvt & "00"
                            CVTx = InStr(LMCcvt, ".")
                            LMCcvt = Mid(LMCcvt, 1, CVTx + 2)
                        End If
                        If CSign = "¥" Then    '0 Decimals
                            CVTx = InStr(LMCcvt, ".")
                            If CVTx > 0 Then LMCcvt = Mid(LMCcvt, 1, CVTx - 1)
                        End If
                        Print(1, "<span class=" & Q & "val" & Q & ">Est. Val.: ")
                        Print(1, CSign & LMCcvt)
                        ' The totals add the cut, displayed value, so subtotals match the sum of
                        ' the printed estimates. They grow only when Checked_Value is set, just as
                        ' CatPL and SubPL grow only when Checked_Paid is set.
                        CatTL += Val(LMCcvt) 'total here!
                        SubTL += Val(LMCcvt)
                        Print(1, "</span></td>")
                    End If

                    '-----------------------Amount Paid Section--------------------------

                    If Checked_Paid.Checked = True Then
                        Print(1, "</td><td width=10% align=right valign=bottom>")
                        Print(1, "<span class=" & Q & "inv" & Q & ">Paid: " & CSign & Pai)
                        ' Val of the stripped paid text is added; an empty Pai adds 0.
                        CatPL += Val(Pai) 'total here!
                        SubPL += Val(Pai)
                        Print(1, "</span></td>")
                    End If

                    '-------------------------End section-------------------------
                    PrintLine(1, "</td></tr></table>")
                End If
            Next Counter1

            '-------------------------------------Category total section--------------------------
            If Report_Style.Text = "Default" Or Checked_Value.Checked = True Or Checked_Paid.Checked = True Then
                ' The last category's subtotal is written here, because no later heading change
                ' triggers it inside the loop.
                Print(1, "<table width=100%><tr><td align=right class=" & Q & "inv" & Q & ">")
                Print(1, "Sub-Total for <b><i>" & Form1.CatNames(Val(LastCatNo)) & "</i></b>... ")
                If Report_Style.Text = "Default" Or Checked_Value.Checked = True Then
                    LMCcvt = Str(CatTL)
                    If CSign <> "¥" Then       '2 Decimals
                        CVTx = InStr(LMCcvt, ".")
                        If CVTx = 0 Then LMCcvt = LMCcvt & ".00"
                        LMCcvt = LMCcvt & "00"
                        CVTx = InStr(LMCcvt, ".")
                        LMCcvt = Mid(LMCcvt, 1, CVTx + 2)
                    End If
                    If CSign = "¥" Then    '0 Decimals
                        CVTx = InStr(LMCcvt, ".")
                        If CVTx > 0 Then LMCcvt = Mid(LMCcvt, 1, CVTx - 1)
                    End If
                    Print(1, "Estimated Value: " & CSign & LMCcvt & "  ")
                End If
                If Report_Style.Text = "Default" Or Checked_Paid.Checked = True Then
                    LMCcvt = Str(CatPL)
                    If CSign <> "¥" Then       '2 Decimals
                        CVTx = InStr(LMCcvt, ".")
                        If CVTx = 0 Then LMCcvt = LMCcvt & ".00"
                        LMCcvt = LMCcvt & "00"
                        CVTx = InStr(LMCcvt, ".")
                        LMCcvt = Mid(LMCcvt, 1, CVTx + 2)
                    End If
                    If CSign = "¥" Then    '0 Decimals
                        CVTx = InStr(LMCcvt, ".")
                        If CVTx > 0 Then LMCcvt = Mid(LMCcvt, 1, CVTx - 1)
                    End If
                    Print(1, "Amount Paid: " & CSign & LMCcvt)
                End If
                PrintLine(1, "</td></tr></table><br>")
            End If

            'Grand total section
            If Report_Style.Text = "Default" Or Checked_Value.Checked = True Or Checked_Paid.Checked = True Then
                ' The collection totals cover every printed record across all categories and use
                ' the same formatting as the subtotals.
                Print(1, "<br><table width=100%><tr><td align=right class=" & Q & "inv" & Q & ">")
                Print(1, "Total for Collection... ")
                If Report_Style.Text = "Default" Or Checked_Value.Checked = True Then
                    LMCcvt = Str(SubTL)
                    If CSign <> "¥" Then       '2 Decimals
                        CVTx = InStr(LMCcvt, ".")
                        If CVTx = 0 Then LMCcvt = LMCcvt & ".00"
                        LMCcvt = LMCcvt & "00"
                        CVTx = InStr(LMCcvt, ".")
                        LMCcvt = Mid(LMCcvt, 1, CVTx + 2)
                    End If
                    If CSign = "¥" Then    '0 Decimals
                        CVTx = InStr(LMCcvt, ".")
                        If CVTx > 0 Then LMCcvt = Mid(LMCcvt, 1, CVTx - 1)
                    End If
                    Print(1, "<u>Estimated Value</u>: " & CSign & LMCcvt & "  ")
                End If
                If Report_Style.Text = "Default" Or Checked_Paid.Checked = True Then
                    LMCcvt = Str(SubPL)
                    If CSign <> "¥" Then       '2 Decimals
                        CVTx = InStr(LMCcvt, ".")
                        If CVTx = 0 Then LMCcvt = LMCcvt & ".00"
                        LMCcvt = LMCcvt & "00"
                        CVTx = InStr(LMCcvt, ".")
                        LMCcvt = Mid(LMCcvt, 1, CVTx + 2)
                    End If
                    If CSign = "¥" Then    '0 Decimals
                        CVTx = InStr(LMCcvt, ".")
                        If CVTx > 0 Then LMCcvt = Mid(LMCcvt, 1, CVTx - 1)
                    End If
                    Print(1, "<u>Amount Paid</u>: " & CSign & LMCcvt)
                End If
                PrintLine(1, "</td></tr></table><br>")
            End If

            ' The document and file are closed before the forms switch, so Report.html is complete
            ' when Form3 appears.
            PrintLine(1, "</body>")
            PrintLine(1, "</html>")
            FileClose(1)

            ' The report form is hidden and Form3 shown only when writing finishes without an
            ' exception.
            Me.Visible = False
            Form3.Visible = True

        Catch ex As Exception
            ' Any error while building the report closes its file and resets these two controls,
            ' then execution falls through to the cleanup below.
            FileClose(1)
            Report_Style.Text = ""
            CollectionChoice2.Text = "Collection"
        End Try

Leave:
        ' Leave is reached from both validation GoTos, from the normal end and after the Catch.
        ' The temporary file is deleted only if it still exists.
        If My.Computer.FileSystem.FileExists(Path & "discard.dat") = True Then Kill(Path & "discard.dat")

    End Sub

End Class
