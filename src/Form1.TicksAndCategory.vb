' Colours the item check boxes 5 to 12 by the mode chosen in ActionBox, and drives the two-level
' Category and Manufacturer pick lists. Clicking Label1 swaps the Category box between listing
' categories and listing manufacturers. The label text it leaves behind tells
' Category_SelectedIndexChanged which five-character field to match. Choosing an entry then fills
' the Manufacturer box from the CM pairs, the Items records or the Edit records. When Magic is
' checked, it instead copies the matching Items into Work and Mirror and builds a page list of
' twelve rows per page. Every list entry carries its numeric code in its last five characters,
' pushed out of sight by 500 spaces, and the handlers read it back with Mid.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Search equal to 1 makes a category choice scan every Items record, and any other value reads
    ''' the catalog instead. PageMax receives the page count built in Magic mode, and CheckAll is
    ''' reset to 0 whenever a category is chosen.
    ''' </summary>
    Public CheckAll, PageMax, Search As Long

    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label1's text is either "Category" or "Manufacturer" and is toggled on click. It decides
    ''' both what the Category box lists and which field of a CM record a selection is matched
    ''' against.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' When WorkBox reads "Catalog", a category choice is matched against the CM pairs; any other
    ''' text makes it scan the Edit records. Clicking Label1 forces it back to "Catalog".
    ''' </summary>
    Friend WithEvents WorkBox As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Sets the colours of check box 5 and FullText5 in layers, with each later test overriding the
    ''' earlier ones. Plain selection is Yellow, delete mode is Red, and edit mode is a lone Green
    ''' highlight. Only colours change; the Checked state of the other boxes is left alone.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked Then
            CheckBox5.BackColor = Color.Yellow
        Else
            CheckBox5.BackColor = Color.Transparent
        End If
        ' In delete mode a checked box turns Red. The Green given here to an unchecked box is
        ' replaced by Transparent a few lines below.
        If ActionBox.Text = "Delete Items" Then
            If CheckBox5.Checked Then
                CheckBox5.BackColor = Color.Red
            Else
                CheckBox5.BackColor = Color.Green
            End If
        End If
        ' The text box beside the check box turns Silver when marked for any action but deletion,
        ' and Red when marked for deletion.
        If CheckBox5.Checked And ActionBox.Text <> "Delete Items" Then FullText5.BackColor = Color.Silver
        If CheckBox5.Checked And ActionBox.Text = "Delete Items" Then FullText5.BackColor = Color.Red
        ' Whatever the branches above chose, an unchecked box always ends Transparent with a White
        ' text box, so clearing it removes every highlight.
        If CheckBox5.Checked = False Then
            CheckBox5.BackColor = Color.Transparent
            FullText5.BackColor = Color.White
        End If

        ' In edit mode only one box stays highlighted: all twelve lose their colour, then this one
        ' turns Green over the Yellow set above. For example, checking 5 and then 7 leaves 5
        ' checked but uncoloured and 7 Green.
        If ActionBox.Text = "Edit Items" And CheckBox5.Checked Then
            CheckBox1.BackColor = Color.Transparent
            CheckBox2.BackColor = Color.Transparent
            CheckBox3.BackColor = Color.Transparent
            CheckBox4.BackColor = Color.Transparent
            CheckBox5.BackColor = Color.Green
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
    ''' Check box 6 and FullText6 get the same colour layering as box 5, and the edit-mode block
    ''' makes 6 the only Green box.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked Then
            CheckBox6.BackColor = Color.Yellow
        Else
            CheckBox6.BackColor = Color.Transparent
        End If
        If ActionBox.Text = "Delete Items" Then
            If CheckBox6.Checked Then
                CheckBox6.BackColor = Color.Red
            Else
                CheckBox6.BackColor = Color.Green
            End If
        End If
        If CheckBox6.Checked And ActionBox.Text <> "Delete Items" Then FullText6.BackColor = Color.Silver
        If CheckBox6.Checked And ActionBox.Text = "Delete Items" Then FullText6.BackColor = Color.Red
        If CheckBox6.Checked = False Then
            CheckBox6.BackColor = Color.Transparent
            FullText6.BackColor = Color.White
        End If
        If ActionBox.Text = "Edit Items" And CheckBox6.Checked Then
            CheckBox1.BackColor = Color.Transparent
            CheckBox2.BackColor = Color.Transparent
            CheckBox3.BackColor = Color.Transparent
            CheckBox4.BackColor = Color.Transparent
            CheckBox5.BackColor = Color.Transparent
            CheckBox6.BackColor = Color.Green
            CheckBox7.BackColor = Color.Transparent
            CheckBox8.BackColor = Color.Transparent
            CheckBox9.BackColor = Color.Transparent
            CheckBox10.BackColor = Color.Transparent
            CheckBox11.BackColor = Color.Transparent
            CheckBox12.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Colours check box 7 and FullText7 by the ActionBox mode, with the unchecked state always
    ''' ending Transparent and White.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked Then
            CheckBox7.BackColor = Color.Yellow
        Else
            CheckBox7.BackColor = Color.Transparent
        End If
        If ActionBox.Text = "Delete Items" Then
            If CheckBox7.Checked Then
                CheckBox7.BackColor = Color.Red
            Else
                CheckBox7.BackColor = Color.Green
            End If
        End If
        If CheckBox7.Checked And ActionBox.Text <> "Delete Items" Then FullText7.BackColor = Color.Silver
        If CheckBox7.Checked And ActionBox.Text = "Delete Items" Then FullText7.BackColor = Color.Red
        If CheckBox7.Checked = False Then
            CheckBox7.BackColor = Color.Transparent
            FullText7.BackColor = Color.White
        End If

        ' Edit mode keeps a single highlight, here on box 7, without unchecking the others.
        If ActionBox.Text = "Edit Items" And CheckBox7.Checked Then
            CheckBox1.BackColor = Color.Transparent
            CheckBox2.BackColor = Color.Transparent
            CheckBox3.BackColor = Color.Transparent
            CheckBox4.BackColor = Color.Transparent
            CheckBox5.BackColor = Color.Transparent
            CheckBox6.BackColor = Color.Transparent
            CheckBox7.BackColor = Color.Green
            CheckBox8.BackColor = Color.Transparent
            CheckBox9.BackColor = Color.Transparent
            CheckBox10.BackColor = Color.Transparent
            CheckBox11.BackColor = Color.Transparent
            CheckBox12.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Check box 8 and FullText8 follow the same rules: Yellow or Silver when marked, Red in delete
    ''' mode, a lone Green in edit mode.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked Then
            CheckBox8.BackColor = Color.Yellow
        Else
            CheckBox8.BackColor = Color.Transparent
        End If
        If ActionBox.Text = "Delete Items" Then
            If CheckBox8.Checked Then
                CheckBox8.BackColor = Color.Red
            Else
                CheckBox8.BackColor = Color.Green
            End If
        End If
        If CheckBox8.Checked And ActionBox.Text <> "Delete Items" Then FullText8.BackColor = Color.Silver
        If CheckBox8.Checked And ActionBox.Text = "Delete Items" Then FullText8.BackColor = Color.Red
        If CheckBox8.Checked = False Then
            CheckBox8.BackColor = Color.Transparent
            FullText8.BackColor = Color.White
        End If

        If ActionBox.Text = "Edit Items" And CheckBox8.Checked Then
            CheckBox1.BackColor = Color.Transparent
            CheckBox2.BackColor = Color.Transparent
            CheckBox3.BackColor = Color.Transparent
            CheckBox4.BackColor = Color.Transparent
            CheckBox5.BackColor = Color.Transparent
            CheckBox6.BackColor = Color.Transparent
            CheckBox7.BackColor = Color.Transparent
            CheckBox8.BackColor = Color.Green
            CheckBox9.BackColor = Color.Transparent
            CheckBox10.BackColor = Color.Transparent
            CheckBox11.BackColor = Color.Transparent
            CheckBox12.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Check box 9 and FullText9 use the same layered colouring, with a later test overriding an
    ''' earlier one.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked Then
            CheckBox9.BackColor = Color.Yellow
        Else
            CheckBox9.BackColor = Color.Transparent
        End If
        If ActionBox.Text = "Delete Items" Then
            If CheckBox9.Checked Then
                CheckBox9.BackColor = Color.Red
            Else
                CheckBox9.BackColor = Color.Green
            End If
        End If
        If CheckBox9.Checked And ActionBox.Text <> "Delete Items" Then FullText9.BackColor = Color.Silver
        If CheckBox9.Checked And ActionBox.Text = "Delete Items" Then FullText9.BackColor = Color.Red
        If CheckBox9.Checked = False Then
            CheckBox9.BackColor = Color.Transparent
            FullText9.BackColor = Color.White
        End If

        If ActionBox.Text = "Edit Items" And CheckBox9.Checked Then
            CheckBox1.BackColor = Color.Transparent
            CheckBox2.BackColor = Color.Transparent
            CheckBox3.BackColor = Color.Transparent
            CheckBox4.BackColor = Color.Transparent
            CheckBox5.BackColor = Color.Transparent
            CheckBox6.BackColor = Color.Transparent
            CheckBox7.BackColor = Color.Transparent
            CheckBox8.BackColor = Color.Transparent
            CheckBox9.BackColor = Color.Green
            CheckBox10.BackColor = Color.Transparent
            CheckBox11.BackColor = Color.Transparent
            CheckBox12.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Check box 10 and FullText10 are coloured like the other boxes, and edit mode strips the
    ''' colour from all twelve before marking box 10 Green.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked Then
            CheckBox10.BackColor = Color.Yellow
        Else
            CheckBox10.BackColor = Color.Transparent
        End If
        If ActionBox.Text = "Delete Items" Then
            If CheckBox10.Checked Then
                CheckBox10.BackColor = Color.Red
            Else
                CheckBox10.BackColor = Color.Green
            End If
        End If
        If CheckBox10.Checked And ActionBox.Text <> "Delete Items" Then FullText10.BackColor = Color.Silver
        If CheckBox10.Checked And ActionBox.Text = "Delete Items" Then FullText10.BackColor = Color.Red
        If CheckBox10.Checked = False Then
            CheckBox10.BackColor = Color.Transparent
            FullText10.BackColor = Color.White
        End If

        If ActionBox.Text = "Edit Items" And CheckBox10.Checked Then
            CheckBox1.BackColor = Color.Transparent
            CheckBox2.BackColor = Color.Transparent
            CheckBox3.BackColor = Color.Transparent
            CheckBox4.BackColor = Color.Transparent
            CheckBox5.BackColor = Color.Transparent
            CheckBox6.BackColor = Color.Transparent
            CheckBox7.BackColor = Color.Transparent
            CheckBox8.BackColor = Color.Transparent
            CheckBox9.BackColor = Color.Transparent
            CheckBox10.BackColor = Color.Green
            CheckBox11.BackColor = Color.Transparent
            CheckBox12.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Check box 11 and FullText11 follow the shared pattern: selection colour, then delete
    ''' colours, then the unchecked reset, then the edit-mode single highlight.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked Then
            CheckBox11.BackColor = Color.Yellow
        Else
            CheckBox11.BackColor = Color.Transparent
        End If
        If ActionBox.Text = "Delete Items" Then
            If CheckBox11.Checked Then
                CheckBox11.BackColor = Color.Red
            Else
                CheckBox11.BackColor = Color.Green
            End If
        End If
        If CheckBox11.Checked And ActionBox.Text <> "Delete Items" Then FullText11.BackColor = Color.Silver
        If CheckBox11.Checked And ActionBox.Text = "Delete Items" Then FullText11.BackColor = Color.Red
        If CheckBox11.Checked = False Then
            CheckBox11.BackColor = Color.Transparent
            FullText11.BackColor = Color.White
        End If
        If ActionBox.Text = "Edit Items" And CheckBox11.Checked Then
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
            CheckBox11.BackColor = Color.Green
            CheckBox12.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Check box 12 and FullText12 are coloured by the same sequence, which ends with 12 as the
    ''' only Green box in edit mode.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked Then
            CheckBox12.BackColor = Color.Yellow
        Else
            CheckBox12.BackColor = Color.Transparent
        End If
        If ActionBox.Text = "Delete Items" Then
            If CheckBox12.Checked Then
                CheckBox12.BackColor = Color.Red
            Else
                CheckBox12.BackColor = Color.Green
            End If
        End If
        If CheckBox12.Checked And ActionBox.Text <> "Delete Items" Then FullText12.BackColor = Color.Silver
        If CheckBox12.Checked And ActionBox.Text = "Delete Items" Then FullText12.BackColor = Color.Red
        If CheckBox12.Checked = False Then
            CheckBox12.BackColor = Color.Transparent
            FullText12.BackColor = Color.White
        End If

        If ActionBox.Text = "Edit Items" And CheckBox12.Checked Then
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
            CheckBox12.BackColor = Color.Green
        End If
    End Sub


    ''' <summary>
    ''' Toggles between category-first and manufacturer-first browsing and refills the Category box
    ''' with the matching names. Nothing is refilled while Search is 1 or Magic is checked, though
    ''' the labels are still repositioned at the end.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        Dim C As Long
        If Search <> 1 Then ' not searching all so read catalog
            If Magic.Checked = False Then ' take catalog  search only
                ' Catalog mode is forced so that the next selection reads the CM pairs, which hold
                ' both a category and a manufacturer code.
                If WorkBox.Text <> "Catalog" Then WorkBox.Text = "Catalog"
                If WorkBox.Text = "Catalog" Then
                    C = 0
                    Category.Items.Clear()
                    Manufacturer.Items.Clear()
                    Group.Items.Clear()

                    ' A label reading "Category" means the box currently lists categories, so it
                    ' switches to manufacturers; a later selection then lists categories in the
                    ' Manufacturer box.
                    If Label1.Text = "Category" Then
                        Label1.Text = "Manufacturer"
                        Label2.Text = "Category"
                        Category.Items.Clear()
                        Manufacturer.Items.Clear()
                        Group.Items.Clear()
                        ' Index 0 is skipped because C is raised before use. The loop stops at the
                        ' first entry equal to Nothing, which in VB string comparison also matches
                        ' an empty string, so the names are read only up to the first gap.
                        Do
                            C = C + 1
                            If MfgNames(C) <> "" Then
                                ' The "0000" prefix plus the index gives the code read back from
                                ' the last five characters. Index 7 yields "00007", and index 123
                                ' yields "0000123", whose last five are "00123". The 500 spaces
                                ' keep the code off the visible part of the list.
                                Category.Items.Add(MfgNames(C) & Space(500) & "0000" & Trim(Str(C)))
                            End If
                        Loop Until MfgNames(C) = Nothing

                    Else
                        Label2.Text = "Manufacturer"
                        Label1.Text = "Category"
                        Do
                            C = C + 1
                            ' Names starting with "ZZ" are left out of the list, but the index
                            ' still advances, so later names keep their own index as code.
                            If CatNames(C) <> "" And Mid(CatNames(C), 1, 2) <> "ZZ" Then
                                Category.Items.Add(CatNames(C) & Space(500) & "0000" & Trim(Str(C)))
                            End If
                        Loop Until CatNames(C) = Nothing
                    End If
                End If
            End If
        End If
        ' The two labels trade horizontal positions, 2 and 30, by the first letter of Label1's
        ' text. Their order therefore follows the browsing direction even when the lists were not
        ' refilled.
        If Mid(Trim(Label1.Text), 1, 1) = "C" Then
            Label1.Left = 30
            Label2.Left = 2
        End If
        If Mid(Trim(Label1.Text), 1, 1) = "M" Then
            Label1.Left = 2
            Label2.Left = 30
        End If
    End Sub

    ''' <summary>
    ''' Reacts to a choice in the Category box by reading its five-character code and filling the
    ''' dependent lists. One of three routes is taken, chosen by Search, Magic and WorkBox. The
    ''' dependent lists and the check-all state are reset first, so a new choice never mixes with
    ''' the old one.
    ''' </summary>
    Private Sub Category_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Category.SelectedIndexChanged
        GC.Collect()
        Dim I, J, Z As Long
        Dim Temp1 As String
        Dim MfgAdded As Long = 0
        Dim B As String
        Dim TempMf As Long
        TempMf = 0
        ' Any exception inside ends the handler silently, leaving the lists as far as they were
        ' filled.
        Try
            Manufacturer.Items.Clear()
            Group.Items.Clear()
            PageBox.Items.Clear()
            ClearAll.Checked = True
            CheckAll = 0
            PlusOne.Visible = False
            MinusOne.Visible = False
            ' With Search at 1, every Items record is scanned; characters 1 to 5 hold the category
            ' code and 6 to 10 the manufacturer code.
            If Search = 1 Then ' all data- find Mf in this cat
                MfgAdded = 0
                B = Nothing
                ' The code is the last five characters of the chosen entry. An entry shorter than
                ' five characters gives Mid a start below 1, which throws and is caught below.
                Temp1 = Mid(Category.Text, Len(Category.Text) - 4, 5)
                For I = 1 To MaxIt
                    If Mid(Items(I), 1, 5) = Temp1 Then 'match cat
                        ' A manufacturer is added only when its code differs from the one added
                        ' just before. A run of consecutive records therefore adds one entry,
                        ' while records that are not adjacent add it again.
                        If B <> Mid(Items(I), 6, 5) Then
                            B = Mid(Items(I), 6, 5)
                            ' B already has five characters, so no "0000" padding is needed for
                            ' the trailing code.
                            Manufacturer.Items.Add(MfgNames(Val(B)) & Space(500) & B)
                            MfgAdded = MfgAdded + 1
                        End If
                    End If
                Next I
                ' Removes later duplicates by comparing each entry with all those after it. It
                ' walks backwards so RemoveAt does not shift entries still to be checked; for
                ' example, A, B, A becomes A, B.
                For U As Short = 0 To Manufacturer.Items.Count - 2
                    For W As Short = Manufacturer.Items.Count - 1 To U + 1 Step -1
                        If Manufacturer.Items(U).ToString = Manufacturer.Items(W).ToString Then
                            Manufacturer.Items.RemoveAt(W)
                        End If
                    Next
                Next
                ' MfgAdded counts runs added before duplicates were removed, so a manufacturer
                ' whose items fall into two separate runs is not selected here.
                If MfgAdded = 1 Then Manufacturer.Text = MfgNames(Val(B)) & Space(500) & B
            End If

            ' Magic mode gathers the whole category into Work and Mirror for paging, then returns
            ' before the catalog route below. With Search at 1, the Manufacturer list built above
            ' is kept.
            If Magic.Checked = True Then 'working items so select after last filled page
                PageBox.Items.Clear()
                ' Both arrays are cleared from index 0 through 150000, so no records from a
                ' previous category remain past the new count.
                Array.Clear(Work, 0, 150001)
                Array.Clear(Mirror, 0, 150001)
                ClearAll.Checked = True
                CheckAll = 0

                Temp1 = Mid(Category.Text, Len(Category.Text) - 4, 5)

                I = 0
                J = 0
                Do
                    I = I + 1
                    ' Codes are compared through Val, so the match is numeric rather than textual.
                    If Val(Mid(Items(I), 1, 5)) = Val(Temp1) Then
                        J = J + 1
                        Work(J) = Items(I)
                        Mirror(J) = Items(I) 'save copy for edits
                    End If
                Loop Until I = MaxIt

                ' The page count is the number of matches divided by twelve, rounded up. For
                ' example, 25 matches give 25 \ 12 = 2 with remainder 1, so 3 pages, and 24
                ' matches give exactly 2.
                Z = J \ 12 'show last page unless last page is full
                If J Mod 12 > 0 Then Z = Z + 1
                ' For a Long, Nothing is 0, so a category with no matches still gets one empty
                ' page.
                If Z = Nothing Then Z = 1
                For I = 1 To Z
                    PageBox.Items.Add(Trim(Str(I)))
                Next

                ' The first page is preselected. PlusOne, hidden at the start, is shown only when
                ' there is a further page to step to.
                PageBox.Text = "1"
                PageMax = Z

                If PageMax > 1 Then PlusOne.Visible = True Else PlusOne.Visible = False
                Exit Sub
            End If

            ' Each CM record pairs a category code in characters 1 to 5 with a manufacturer code
            ' in 6 to 10. Label1's text picks which side is matched and whose name is listed.
            If Search <> 1 Then ' not all so read catalog, catname Mfg name
                If WorkBox.Text = "Catalog" Then
                    Temp1 = Mid(Category.Text, Len(Category.Text) - 4, 5)
                    I = 0
                    ' The scan runs from index 1 until an empty CM entry; that entry is tested too
                    ' but cannot match a five-character code.
                    Do
                        I = I + 1
                        If Label1.Text = "Category" And Mid(CM(I), 1, 5) = Temp1 Then
                            Manufacturer.Items.Add(MfgNames(Val(Mid(CM(I), 6, 5))) & Space(500) & "0000" & Mid(CM(I), 6, 5))
                            MfgAdded = MfgAdded + 1
                            ' TempMf keeps the index of the last match so that a single result can
                            ' be selected after the loop.
                            TempMf = I 'record pointer
                        End If

                        If Label1.Text = "Manufacturer" And Mid(CM(I), 6, 5) = Temp1 Then ' catname set Manufacturer
                            Manufacturer.Items.Add(CatNames(Val(Mid(CM(I), 1, 5))) & Space(500) & "0000" & Mid(CM(I), 1, 5))
                            MfgAdded = MfgAdded + 1
                            TempMf = I
                        End If
                    Loop Until CM(I) = Nothing
                    ' Exactly one match is placed in the Manufacturer box at once, rebuilt with
                    ' the same padding so it reads like the listed entry.
                    If Label1.Text = "Category" And MfgAdded = 1 Then
                        Manufacturer.Text = MfgNames(Val((Mid(CM(TempMf), 6, 5)))) & Space(500) & "0000" & Mid(CM(TempMf), 6, 5)
                    End If
                    If Label1.Text = "Manufacturer" And MfgAdded = 1 Then
                        Manufacturer.Text = CatNames(Val((Mid(CM(TempMf), 1, 5)))) & Space(500) & "0000" & Mid(CM(TempMf), 1, 5)
                    End If
                Else
                    ' Outside catalog mode the Edit records are scanned like the Items scan above,
                    ' but without removing duplicates. A manufacturer in separate runs therefore
                    ' appears more than once.
                    MfgAdded = 0
                    B = Nothing
                    Temp1 = Mid(Category.Text, Len(Category.Text) - 4, 5)
                    For I = 1 To MaxIt
                        If Mid(Edit(I), 1, 5) = Temp1 Then 'match cat
                            If B <> Mid(Edit(I), 6, 5) Then
                                B = Mid(Edit(I), 6, 5)
                                Manufacturer.Items.Add(MfgNames(Val(B)) & Space(500) & B)
                                MfgAdded = MfgAdded + 1
                            End If
                        End If
                    Next I
                    If MfgAdded = 1 Then Manufacturer.Text = MfgNames(Val(B)) & Space(500) & B
                End If
            End If

        Catch
        End Try
    End Sub

End Class
