' Handlers on the main form drive catalog browsing. A change to WorkBox rebuilds the Category and
' ActionBox lists, either from CollChoice and CatNames or from the Collection lines of the chosen
' collection. A change to ActionBox then recolours the twelve CheckBox/FullText pairs. It does
' this by toggling each checked box so that its own CheckedChanged handler re-runs under the new
' action. Label4's VisibleChanged handler reloads Collection from Database.dat when FormFlip is 1
' and restores the user's selections afterwards. Option Strict Off allows the implicit conversions
' used here, such as Val results stored in Long and comparisons of strings against Nothing.
Option Strict Off

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Steps the page number in PageBox down by one. Val reads only the leading number, so
    ''' non-numeric text counts as 0 and gives -1; there is no lower bound.
    ''' </summary>
    Private Sub MinusOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinusOne.Click

        Dim One As Long = Val(PageBox.Text) - 1
        ' Str puts a leading space before non-negative numbers, and Trim removes it. For example,
        ' "12" becomes 11, Str gives " 11", and the box shows "11".
        PageBox.Text = Trim(Str((One)))

    End Sub

    ''' <summary>
    ''' Steps the page number up by one, parsed and formatted the same way as MinusOne_Click.
    ''' </summary>
    Private Sub PlusOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlusOne.Click

        Dim One As Long = Val(PageBox.Text) + 1
        PageBox.Text = Trim(Str((One)))

    End Sub

    ''' <summary>
    ''' Shows all twelve RecNo controls at once; nothing here hides them again.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        RecNo1.Visible = True
        RecNo2.Visible = True
        RecNo3.Visible = True
        RecNo4.Visible = True
        RecNo5.Visible = True
        RecNo6.Visible = True
        RecNo7.Visible = True
        RecNo8.Visible = True
        RecNo9.Visible = True
        RecNo10.Visible = True
        RecNo11.Visible = True
        RecNo12.Visible = True

    End Sub

    ''' <summary>
    ''' Runs on every visibility change of Label4. The database reload happens only while FormFlip
    ''' is 1, but the cleanup of the three files at the end runs on every call.
    ''' </summary>
    Private Sub Label4_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.VisibleChanged
        ' The five combo texts are saved first because clearing WorkBox and refilling Collection
        ' can disturb them.
        Dim Temp1, Temp2, Temp3, Temp4, Temp5 As String
        Temp1 = Category.Text
        Temp2 = Manufacturer.Text
        Temp3 = Group.Text
        Temp4 = PageBox.Text
        Temp5 = WorkBox.Text
        If FormFlip = 1 Then
            ' WorkBox is blanked and DoEvents lets pending UI messages run before the array is
            ' rebuilt.
            WorkBox.Text = ""
            Application.DoEvents()
            ' Clears Collection from index 0 through 150000, so lines left from an earlier, longer
            ' file cannot remain.
            System.Array.Clear(Collection, 0, 150001)
            ' Starting at -1 makes the first line read from the file land in Collection(0).
            Dim Linein As Long = -1
            FileOpen(1, Datapath & "Database.dat", OpenMode.Input)

            ' Do...Loop Until tests EOF only after the body, so one LineInput runs before the
            ' first end-of-file check.
            Do
                Linein = Linein + 1
                Collection(Linein) = LineInput(1)
            Loop Until EOF(1)

            FileClose(1)

            ' WorkBox is restored first because setting its text can re-run
            ' WorkBox_SelectedIndexChanged, which clears and refills the other lists. Category,
            ' Manufacturer, Group and PageBox are restored after it so their values are not wiped.
            ' Each assignment sits in its own Try so that one failure does not stop the rest.
            Try
                WorkBox.Text = Temp5
            Catch ex As Exception
            End Try
            Try
                Category.Text = Temp1
            Catch ex As Exception
            End Try
            Try
                Manufacturer.Text = Temp2
            Catch ex As Exception
            End Try
            Try
                Group.Text = Temp3
            Catch ex As Exception
            End Try
            Try
                PageBox.Text = Temp4
            Catch ex As Exception
            End Try
            ' Resetting the flag makes the reload happen once per time FormFlip is set to 1.
            FormFlip = 0
        End If
        Try
            ' Removes Pass.txt, Report.html and RegDatabase.html under Path if they exist. Any
            ' exception is swallowed, so a file that cannot be deleted stays in place silently.
            If My.Computer.FileSystem.FileExists(Path + "Pass.txt") Then My.Computer.FileSystem.DeleteFile(Path + "Pass.txt")
            If My.Computer.FileSystem.FileExists(Path + "Report.html") Then My.Computer.FileSystem.DeleteFile(Path + "Report.html")
            If My.Computer.FileSystem.FileExists(Path + "RegDatabase.html") Then My.Computer.FileSystem.DeleteFile(Path + "RegDatabase.html")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets the registration form to one of two states from RegStatus. When it is 1, the name and
    ''' code come from Cfg(23) and Cfg(22), both entry fields are locked, and Button14 replaces
    ''' Button13. Otherwise the fields are blank and editable, and Button13 is shown.
    ''' </summary>
    Private Sub tabcontrol1_selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs)

        Rescale.Checked = True
        If RegStatus = 1 Then
            RegName = "Registered to: " & Cfg(23)
            Registration.RegTo.Enabled = False
            Registration.RegCode.Enabled = False
            Registration.RegCode.Text = Cfg(22)
            Registration.Button13.Enabled = False
            Registration.Button13.Visible = False
            Registration.Button14.Enabled = True
            Registration.Button14.Visible = True
            Registration.Label67.Text = "Save Photo Key"
            Registration.Label58.Text = "Photo Subscription Key*:"

        Else
            RegName = "[Evaluation Copy]"
            Registration.RegTo.Enabled = True
            Registration.RegCode.Enabled = True
            Registration.RegCode.Text = ""
            Registration.Button13.Enabled = True
            Registration.Button13.Visible = True
            Registration.Button14.Enabled = False
            Registration.Button14.Visible = False
            Registration.Label67.Text = "Save Registration"
            Registration.Label58.Text = "Registered Email Address:"
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds Category and ActionBox for the collection named in WorkBox. Manufacturer, Group and
    ''' PageBox are only cleared here, so they stay empty until something else fills them.
    ''' </summary>
    Private Sub WorkBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkBox.SelectedIndexChanged

        If RegStatus = 1 Then
            Registration.Label58.Text = "Photo Subscription Key*:"
        End If


        Category.Items.Clear()
        Manufacturer.Items.Clear()
        Group.Items.Clear()
        PageBox.Items.Clear()
        ActionBox.Items.Clear()
        ' ImportCnt2 does double duty: it holds 500 as a skip marker after the expiry check, and
        ' it later counts the matching Collection lines.
        Dim LineCnt, ImportCnt2 As Long
        ImportCnt2 = 0


        ' The expiry check applies only to "Catalog" and only when RegTo's text starts with "[".
        ' The character code of CountDown's first character selects the case: above 249 blocks the
        ' catalog, and 240 to 249 only warns.
        If WorkBox.Text = "Catalog" And Mid(Registration.RegTo.Text, 1, 1) = "[" Then
            If Asc(CountDown) > 249 Then
                WorkBox.Text = ""
                MsgBox("The Catalog Database application is now expired. Please consider registering it for continued operation.", vbCritical, "Expired Trial Period.")
                ImportCnt2 = 500
            End If
            If Asc(CountDown) > 239 And Asc(CountDown) < 250 Then
                MsgBox("Unregistered Collector's Catalog Is About To Expire." & CR & "Please Consider Registering To Avoid Interruption.")
            End If
        End If
        ' Because every combo was cleared above, jumping to the end leaves ActionBox empty; the
        ' Try at JumpToEndCode then absorbs the failed SelectedIndex assignment.
        If ImportCnt2 = 500 Then GoTo JumpToEndCode
        ClearAll.Checked = True

        CheckAll = 0
        PlusOne.Visible = False
        MinusOne.Visible = False

        ' In a VB string comparison, Nothing equals "", so an empty WorkBox skips all list
        ' building.
        If WorkBox.Text = Nothing Then
            GoTo JumpToEndCode
        End If
        If WorkBox.Text = "Catalog" Then
            Magic.Enabled = True
            LineCnt = 0
            ' Walks CollChoice from index 1 until the first empty entry; that stopping entry is
            ' skipped by the If. Each entry becomes "Add to " plus the name, 500 spaces, "0000"
            ' and its index, so the index sits far off-screen. For example, index 7 gives a tail
            ' of "00007".
            Do
                LineCnt = LineCnt + 1
                If CollChoice(LineCnt) <> Nothing Then
                    ActionBox.Items.Add("Add to " + CollChoice(LineCnt) + Space(500) + "0000" + Trim(Str(LineCnt)))
                End If
            Loop Until CollChoice(LineCnt) = Nothing
            ActionBox.Items.Add("")
            ActionBox.Items.Add("Contribute Information")
            ActionBox.Items.Add("Generate Checklist")

            ' With Search at 0, every category name is listed up to the "ZZ Version" sentinel, and
            ' the sentinel itself is left out.
            If Search = 0 Then
                LineCnt = 0
                Do
                    LineCnt = LineCnt + 1
                    If CatNames(LineCnt) <> "ZZ Version" Then
                        Category.Items.Add(CatNames(LineCnt) + Space(500) + "0000" + Trim(Str(LineCnt)))
                    End If

                Loop Until CatNames(LineCnt) = "ZZ Version"

            End If
            ' With Search at 1, only categories present in Items are listed, keyed by each item's
            ' first five characters. A new entry is added only when that prefix differs from the
            ' previous non-empty item's, so only adjacent repeats collapse. "!?!" can never equal
            ' a five-character prefix, so the first non-empty item always adds an entry.
            If Search = 1 Then
                LineIn = "!?!"

                For LineCnt = 1 To MaxIt
                    If Items(LineCnt) <> Nothing Then
                        If Mid(Items(LineCnt), 1, 5) <> LineIn Then
                            LineIn = Mid(Items(LineCnt), 1, 5)
                            Category.Items.Add(CatNames(Val(LineIn)) & Space(500) & "00000" & LineIn)
                        End If
                    End If
                Next LineCnt
            End If

        Else

            ' Any named collection other than "Catalog" offers editing and deleting instead of the
            ' "Add to" entries.
            ActionBox.Items.Add("Edit Items")
            ActionBox.Items.Add("Delete Items")
            ActionBox.Items.Add("")
            ActionBox.Items.Add("Contribute Information")
            ActionBox.Items.Add("Generate Checklist")
            Label1.Text = "Category"
            Label2.Text = "Manufacturer"
            Magic.Enabled = False
            Dim ButtonImage, Point1 As String
            Array.Clear(Edit, 0, MaxIt)
            ' Finds the position of the chosen collection in CollChoice, starting at 1. The loop
            ' stops only on an exact match.
            LineCnt = 0
            Do
                LineCnt = LineCnt + 1
            Loop Until CollChoice(LineCnt) = WorkBox.Text
            ' Pads the position to two digits to match the first two characters of a Collection
            ' line. For example, position 3 becomes "03", and position 12 stays "12".
            ButtonImage = Trim(Str(LineCnt))
            If LineCnt < 10 Then ButtonImage = "0" & ButtonImage
            ImportCnt2 = 0
            ' For each matching line, characters 11 to 16 are read as a number and passed to RVL
            ' to choose an Items entry. The Collection line number and "|" are then appended.
            ' ImportCnt2 is incremented before use, so Edit is filled from index 1.
            For LineCnt = 0 To MaxIt
                If Mid(Collection(LineCnt), 1, 2) = ButtonImage Then
                    ImportCnt2 += 1
                    Edit(ImportCnt2) = Items(RVL(Val(Mid(Collection(LineCnt), 11, 6)))) & Trim(Str(LineCnt)) & "|"

                End If
            Next
            ' ImportCnt2 is a Long, so comparing it to Nothing tests for zero matches. In that
            ' case the user is told, and WorkBox is switched back to "Catalog".
            If ImportCnt2 = Nothing Then
                MessageBox.Show("No items exist in catalog: " & WorkBox.Text)
                WorkBox.Text = "Catalog"
                GoTo JumpToEndCode
            End If

            ' Sorting puts entries with the same five-character prefix next to each other, so the
            ' loop below adds each category once. The category key here is the five-character
            ' prefix itself, with no "0000" added.
            Array.Sort(Edit, 0, MaxIt)
            Point1 = Nothing
            For LineCnt = 1 To MaxIt
                If (Edit(LineCnt) <> Nothing) Then
                    If (Mid(CStr(Edit(LineCnt)), 1, 5)) <> Point1 Then
                        Point1 = Mid(Edit(LineCnt), 1, 5)
                        Category.Items.Add(CatNames(Val(Point1)) + Space(500) + Point1)
                    End If
                End If
            Next LineCnt

        End If
        Label1.Text = "Category"
        Label2.Text = "Manufacturer"

        If WorkBox.Text = "Catalog" Then
            ActionBox.Text = "Add to Collection"
        Else
            ActionBox.Text = "Edit Items"
        End If

' Selects the first action when none is shown. On an empty ActionBox the SelectedIndex assignment
' throws, and the Catch absorbs it.
JumpToEndCode:
        Try
            If ActionBox.Text = "" Then ActionBox.SelectedIndex = 0
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Applies the newly chosen action to the checklist view, then re-fires CheckedChanged on every
    ''' checked box so that each one's colours match the action.
    ''' </summary>
    Private Sub ActionBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionBox.SelectedIndexChanged
        Dim LineCnt As Integer
        CheckAll = 0
        ' When "Generate Checklist" is chosen while Label1 reads "Manufacturer", the full category
        ' list is rebuilt from CatNames. The loop stops at the first empty name, and the labels
        ' are reset.
        If ActionBox.Text = "Generate Checklist" And Label1.Text = "Manufacturer" Then
            LineCnt = 0
            Category.Items.Clear()
            Manufacturer.Items.Clear()
            Group.Items.Clear()
            Label2.Text = "Manufacturer"
            Label1.Text = "Category"
            Do
                LineCnt = LineCnt + 1
                If CatNames(LineCnt) <> "" Then Category.Items.Add(CatNames(LineCnt) + Space(500) + "0000" + Trim(Str(LineCnt)))

            Loop Until CatNames(LineCnt) = Nothing


        End If

        ' Colours are cleared first so that a box left red or green by "Delete Items" does not
        ' carry over into catalog or edit mode.
        If WorkBox.Text = "Catalog" Or ActionBox.Text = "Edit Items" Then

            CheckBox1.BackColor = Color.Transparent

            CheckBox2.BackColor = Color.Transparent
            CheckBox3.BackColor = Color.Transparent
            CheckBox4.BackColor = Color.Transparent
            CheckBox5.BackColor = Color.Transparent
            CheckBox6.BackColor = Color.Transparent
            CheckBox7.BackColor = Color.Transparent
            CheckBox8.BackColor = Color.Transparent
            CheckBox9.BackColor = Color.Transparent
            CheckBox10.BackColor = Color.Transparent
            CheckBox11.BackColor = Color.Transparent
            CheckBox12.BackColor = Color.Transparent
        End If

        If ActionBox.Text = "Contribute Information" And PictureBox1.Visible = True Then

            MessageBox.Show("Please checkmark one item and press" & CR & "button at the right to generate form for you" & CR & "to submit. (Internet connection required.)")
        End If
        ' In "Delete Items" mode, checked boxes turn red and unchecked ones green. The toggles
        ' below then re-run the per-box handlers, which apply their own colour rules on top of
        ' these.
        If ActionBox.Text = "Delete Items" Then
            If CheckBox1.Checked = True Then
                CheckBox1.BackColor = Color.Red
            Else
                CheckBox1.BackColor = Color.Green
            End If
            If CheckBox2.Checked = True Then
                CheckBox2.BackColor = Color.Red
            Else
                CheckBox2.BackColor = Color.Green
            End If

            If CheckBox3.Checked = True Then
                CheckBox3.BackColor = Color.Red
            Else
                CheckBox3.BackColor = Color.Green
            End If
            If CheckBox4.Checked = True Then
                CheckBox4.BackColor = Color.Red
            Else
                CheckBox4.BackColor = Color.Green
            End If
            If CheckBox5.Checked = True Then
                CheckBox5.BackColor = Color.Red
            Else
                CheckBox5.BackColor = Color.Green
            End If
            If CheckBox6.Checked = True Then
                CheckBox6.BackColor = Color.Red
            Else
                CheckBox6.BackColor = Color.Green
            End If
            If CheckBox7.Checked = True Then
                CheckBox7.BackColor = Color.Red
            Else
                CheckBox7.BackColor = Color.Green
            End If

            If CheckBox8.Checked = True Then
                CheckBox8.BackColor = Color.Red
            Else
                CheckBox8.BackColor = Color.Green
            End If
            If CheckBox9.Checked = True Then
                CheckBox9.BackColor = Color.Red
            Else
                CheckBox9.BackColor = Color.Green
            End If
            If CheckBox10.Checked = True Then
                CheckBox10.BackColor = Color.Red
            Else
                CheckBox10.BackColor = Color.Green
            End If
            If CheckBox11.Checked = True Then
                CheckBox11.BackColor = Color.Red
            Else
                CheckBox11.BackColor = Color.Green
            End If
            If CheckBox12.Checked = True Then
                CheckBox12.BackColor = Color.Red
            Else
                CheckBox12.BackColor = Color.Green
            End If
        End If
        ' CheckedChanged fires only when the value actually changes, so each checked box is set
        ' false and then true. This makes its handler run twice and end in the checked state under
        ' the current ActionBox text.
        If CheckBox1.Checked = True Then
            CheckBox1.Checked = False
            CheckBox1.Checked = True
        End If
        If CheckBox2.Checked = True Then
            CheckBox2.Checked = False
            CheckBox2.Checked = True
        End If
        If CheckBox3.Checked = True Then
            CheckBox3.Checked = False
            CheckBox3.Checked = True
        End If
        If CheckBox4.Checked = True Then
            CheckBox4.Checked = False
            CheckBox4.Checked = True
        End If
        If CheckBox5.Checked = True Then
            CheckBox5.Checked = False
            CheckBox5.Checked = True
        End If
        If CheckBox6.Checked = True Then
            CheckBox6.Checked = False
            CheckBox6.Checked = True
        End If
        If CheckBox7.Checked = True Then
            CheckBox7.Checked = False
            CheckBox7.Checked = True
        End If
        If CheckBox8.Checked = True Then
            CheckBox8.Checked = False
            CheckBox8.Checked = True
        End If
        If CheckBox9.Checked = True Then
            CheckBox9.Checked = False
            CheckBox9.Checked = True
        End If
        If CheckBox10.Checked = True Then
            CheckBox10.Checked = False
            CheckBox10.Checked = True
        End If
        If CheckBox11.Checked = True Then
            CheckBox11.Checked = False
            CheckBox11.Checked = True
        End If
        If CheckBox12.Checked = True Then
            CheckBox12.Checked = False
            CheckBox12.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Colours CheckBox1 and FullText1 from the checked state and the current action, with later
    ''' steps overriding earlier ones. Checked under "Edit Items": yellow, then FullText1 silver,
    ''' then green, with every other box cleared. Checked under "Delete Items": the box and
    ''' FullText1 end red. Unchecked: green is set in delete mode, then replaced by transparent, and
    ''' FullText1 turns white.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CheckBox1.BackColor = Color.Yellow
        Else
            CheckBox1.BackColor = Color.Transparent
        End If
        If ActionBox.Text = "Delete Items" Then
            If CheckBox1.Checked = True Then
                CheckBox1.BackColor = Color.Red
            Else
                CheckBox1.BackColor = Color.Green
            End If
        End If
        If CheckBox1.Checked = True And ActionBox.Text <> "Delete Items" Then
            FullText1.BackColor = Color.Silver
        End If
        If CheckBox1.Checked = True And ActionBox.Text = "Delete Items" Then
            FullText1.BackColor = Color.Red
        End If
        If CheckBox1.Checked = False Then
            CheckBox1.BackColor = Color.Transparent
            FullText1.BackColor = Color.White
        End If
        ' Only the box that was just checked is highlighted under "Edit Items". Other boxes keep
        ' their checked state but lose their colour.
        If ActionBox.Text = "Edit Items" And CheckBox1.Checked = True Then
            CheckBox1.BackColor = Color.Green
            CheckBox2.BackColor = Color.Transparent
            CheckBox3.BackColor = Color.Transparent
            CheckBox4.BackColor = Color.Transparent
            CheckBox5.BackColor = Color.Transparent
            CheckBox6.BackColor = Color.Transparent
            CheckBox7.BackColor = Color.Transparent
            CheckBox8.BackColor = Color.Transparent
            CheckBox9.BackColor = Color.Transparent
            CheckBox10.BackColor = Color.Transparent
            CheckBox11.BackColor = Color.Transparent
            CheckBox12.BackColor = Color.Transparent

        End If
    End Sub

    ''' <summary>
    ''' Same colour rules as CheckBox1_CheckedChanged, applied to CheckBox2 and FullText2. Under
    ''' "Edit Items", CheckBox2 is the one highlighted green.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            CheckBox2.BackColor = Color.Yellow
        Else
            CheckBox2.BackColor = Color.Transparent
        End If
        If ActionBox.Text = "Delete Items" Then
            If CheckBox2.Checked = True Then
                CheckBox2.BackColor = Color.Red
            Else
                CheckBox2.BackColor = Color.Green
            End If
        End If
        If CheckBox2.Checked = True And ActionBox.Text <> "Delete Items" Then
            FullText2.BackColor = Color.Silver
        End If
        If CheckBox2.Checked = True And ActionBox.Text = "Delete Items" Then
            FullText2.BackColor = Color.Red
        End If
        If CheckBox2.Checked = False Then
            CheckBox2.BackColor = Color.Transparent
            FullText2.BackColor = Color.White
        End If
        If ActionBox.Text = "Edit Items" And CheckBox2.Checked = True Then
            CheckBox1.BackColor = Color.Transparent
            CheckBox2.BackColor = Color.Green
            CheckBox3.BackColor = Color.Transparent
            CheckBox4.BackColor = Color.Transparent
            CheckBox5.BackColor = Color.Transparent
            CheckBox6.BackColor = Color.Transparent
            CheckBox7.BackColor = Color.Transparent
            CheckBox8.BackColor = Color.Transparent
            CheckBox9.BackColor = Color.Transparent
            CheckBox10.BackColor = Color.Transparent
            CheckBox11.BackColor = Color.Transparent
            CheckBox12.BackColor = Color.Transparent

        End If
    End Sub

    ''' <summary>
    ''' Same colour rules as CheckBox1_CheckedChanged, applied to CheckBox3 and FullText3. Under
    ''' "Edit Items", CheckBox3 is the one highlighted green.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            CheckBox3.BackColor = Color.Yellow
        Else
            CheckBox3.BackColor = Color.Transparent
        End If
        If ActionBox.Text = "Delete Items" Then
            If CheckBox3.Checked = True Then
                CheckBox3.BackColor = Color.Red
            Else
                CheckBox3.BackColor = Color.Green
            End If
        End If
        If CheckBox3.Checked = True And ActionBox.Text <> "Delete Items" Then
            FullText3.BackColor = Color.Silver
        End If
        If CheckBox3.Checked = True And ActionBox.Text = "Delete Items" Then
            FullText3.BackColor = Color.Red
        End If

        If CheckBox3.Checked = False Then
            CheckBox3.BackColor = Color.Transparent
            FullText3.BackColor = Color.White
        End If
        If ActionBox.Text = "Edit Items" And CheckBox3.Checked = True Then
            CheckBox1.BackColor = Color.Transparent
            CheckBox2.BackColor = Color.Transparent
            CheckBox3.BackColor = Color.Green
            CheckBox4.BackColor = Color.Transparent
            CheckBox5.BackColor = Color.Transparent
            CheckBox6.BackColor = Color.Transparent
            CheckBox7.BackColor = Color.Transparent
            CheckBox8.BackColor = Color.Transparent
            CheckBox9.BackColor = Color.Transparent
            CheckBox10.BackColor = Color.Transparent
            CheckBox11.BackColor = Color.Transparent
            CheckBox12.BackColor = Color.Transparent

        End If
    End Sub

    ''' <summary>
    ''' Same colour rules as CheckBox1_CheckedChanged, applied to CheckBox4 and FullText4. An
    ''' unchecked box always ends transparent, including in "Delete Items" mode.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            CheckBox4.BackColor = Color.Yellow
        Else
            CheckBox4.BackColor = Color.Transparent
        End If
        If ActionBox.Text = "Delete Items" Then
            If CheckBox4.Checked = True Then
                CheckBox4.BackColor = Color.Red
            Else
                CheckBox4.BackColor = Color.Green
            End If
        End If
        If CheckBox4.Checked = True And ActionBox.Text <> "Delete Items" Then
            FullText4.BackColor = Color.Silver
        End If
        If CheckBox4.Checked = True And ActionBox.Text = "Delete Items" Then
            FullText4.BackColor = Color.Red
        End If


        If CheckBox4.Checked = False Then
            CheckBox4.BackColor = Color.Transparent
            FullText4.BackColor = Color.White
        End If
        If ActionBox.Text = "Edit Items" And CheckBox4.Checked = True Then
            CheckBox1.BackColor = Color.Transparent
            CheckBox2.BackColor = Color.Transparent
            CheckBox3.BackColor = Color.Transparent
            CheckBox4.BackColor = Color.Green
            CheckBox5.BackColor = Color.Transparent
            CheckBox6.BackColor = Color.Transparent
            CheckBox7.BackColor = Color.Transparent
            CheckBox8.BackColor = Color.Transparent
            CheckBox9.BackColor = Color.Transparent
            CheckBox10.BackColor = Color.Transparent
            CheckBox11.BackColor = Color.Transparent
            CheckBox12.BackColor = Color.Transparent

        End If
    End Sub
End Class
