' Drives the cascading filter combos: choosing a manufacturer lists the groups found under the
' current category and manufacturer, and choosing a group copies its records into Work and Mirror
' and splits them into pages of 12 in PageBox. Records are fixed-position strings. Characters 1 to
' 10 hold two 5-character codes taken from the last five characters of the Category and
' Manufacturer combo text, and characters 11 to 15 hold the group code. Catalog mode may reverse
' the two codes depending on Label1. Items, CMG or Edit is scanned depending on Search and
' WorkBox, so Category and Manufacturer must hold a selection before Group is used. Both combo
' handlers swallow every error in empty Catch blocks.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scratch buffer for the Group tooltip, rebuilt on each group selection in Catalog mode.
    ''' </summary>
    Public LineIn As String

#Region "Combo Boxes"


    ''' <summary>
    ''' Rebuilds the Group list for the new manufacturer and resets paging and check state, so no
    ''' page list from an earlier group survives the change.
    ''' </summary>
    Private Sub Manufacturer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Manufacturer.SelectedIndexChanged

        Dim N As Long
        Dim Z As Long = 0
        Dim LastN As Long = 0
        Dim V As String
        Dim W As String
        Dim X As Integer

        Try
            Group.Items.Clear()
            PageBox.Items.Clear()

            ClearAll.Checked = True
            CheckAll = False
            PlusOne.Visible = False
            MinusOne.Visible = False

            ' When Search is 1, Items is scanned instead of CMG or Edit. Only a change from the
            ' previous matching record's group code adds an entry, so runs of records in the same
            ' group give one entry each.
            If Search = 1 Then
                Z = 0
                W = "?!?"
                ' Mid from Len minus 4 for 5 characters takes the code at the end of the combo
                ' text; for a text shorter than 5 characters the start falls below 1 and the error
                ' lands in the Catch.
                V = Mid(Category.Text, Len(Category.Text) - 4, 5) + Mid(Manufacturer.Text, Len(Manufacturer.Text) - 4, 5)
                For N = 1 To MaxIt
                    If Mid(Items(N), 1, 10) = V And Mid(Items(N), 11, 5) <> W Then
                        W = Mid(Items(N), 11, 5)
                        ' Each entry pads the readable name with 500 spaces before the code, which
                        ' keeps the code off-screen yet recoverable as the last five characters of
                        ' Group.Text.
                        Group.Items.Add(GrpNames(CInt(Val(W))) + Space(500) + W)
                        Z = Z + 1
                    End If
                Next N
                ' Exactly one group is preselected, so the user need not pick it.
                If Z = 1 Then
                    Group.Text = GrpNames(CInt(Val(W))) + Space(500) + W
                End If
                ' Jumps past the first duplicate-removal pass; the pass after the label still
                ' runs.
                GoTo Kay
            End If

            If WorkBox.Text = "Catalog" Then
                ' In Catalog mode the code order in the key follows Label1, so CMG can be keyed
                ' manufacturer-first.
                If Label1.Text = "Category" Then
                    V = Mid(Category.Text, Len(Category.Text) - 4, 5) + Mid(Manufacturer.Text, Len(Manufacturer.Text) - 4, 5)
                Else
                    V = Mid(Manufacturer.Text, Len(Manufacturer.Text) - 4, 5) + Mid(Category.Text, Len(Category.Text) - 4, 5)
                End If
                ' N starts at 0 and the loop stops at the first empty CMG entry, so CMG must end
                ' with an empty slot.
                Do
                    N = N + 1
                    If CMG(N) <> vbNullString And Mid(CMG(N), 1, 10) = V Then
                        ' CMG codes are prefixed with "0000" in the entry text; the final five
                        ' characters are still the group code that Group_SelectedIndexChanged
                        ' reads back.
                        Group.Items.Add(GrpNames(CInt(Mid(CMG(N), 11, 5))) + Space(500) + "0000" + Mid(CMG(N), 11, 5))
                        Z = Z + 1
                        LastN = N
                    End If
                Loop Until CMG(N) = vbNullString

                ' LastN holds the index of the last match, which with Z equal to 1 is the only
                ' one.
                If Z = 1 Then
                    Group.Text = GrpNames(CInt(Mid(CMG(LastN), 11, 5))) + Space(500) + "0000" + Mid(CMG(LastN), 11, 5)
                End If
            Else
                Z = 0
                V = Mid(Category.Text, Len(Category.Text) - 4, 5) + Mid(Manufacturer.Text, Len(Manufacturer.Text) - 4, 5)
                ' W starts empty, so the first matching Edit record always adds an entry.
                W = vbNullString
                For N = 1 To MaxIt
                    If Mid(Edit(N), 1, 10) = V And Mid(Edit(N), 11, 5) <> W Then
                        W = Mid(Edit(N), 11, 5)
                        Group.Items.Add(GrpNames(CInt(Val(W))) + Space(500) + W)
                        Z = Z + 1
                    End If
                Next N
                If Z = 1 Then
                    Group.Text = GrpNames(CInt(Val(W))) + Space(500) + W
                End If
            End If
        Catch
        End Try

        ' Removes adjacent equal entries only. After a removal X steps back to recompare the same
        ' slot, and the read past the end throws into the Catch. For A, A, B the second A is
        ' removed, A is compared with B, and the out-of-range read ends the loop. An empty list
        ' exits after one pass.
        X = -1
        Do
            Try
                X = X + 1
                If Group.Items(X) = Group.Items(X + 1) Then
                    Group.Items.RemoveAt(X + 1)
                    X = X - 1
                End If
            Catch
            End Try
        Loop While X < Group.Items.Count - 1

Kay:

        X = -1
        Do
            Try
                X = X + 1
                If Group.Items(X) = Group.Items(X + 1) Then
                    Group.Items.RemoveAt(X + 1)
                    X = X - 1
                End If
            Catch
            End Try
        Loop While X < Group.Items.Count - 1

    End Sub

    ''' <summary>
    ''' Loads every record of the chosen group into Work and Mirror from index 1 and sets up the
    ''' page list and tooltip.
    ''' </summary>
    Private Sub Group_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Group.SelectedIndexChanged

        Dim N As Long
        Dim M As Long
        Dim V As String

        Try
            Dim PageCount As Double

            PageBox.Items.Clear()
            ' Clears indices 0 through 150000 of both arrays, so records from an earlier group do
            ' not remain past the new count.
            Array.Clear(Work, 0, 150001)
            Array.Clear(Mirror, 0, 150001)
            ClearAll.Checked = True
            CheckAll = False
            PlusOne.Visible = False
            MinusOne.Visible = False

            N = 0
            M = 0

            If WorkBox.Text = "Catalog" Then
                If Label1.Text = "Category" Then
                    V = Mid(Category.Text, Len(Category.Text) - 4, 5) + Mid(Manufacturer.Text, Len(Manufacturer.Text) - 4, 5)
                Else
                    V = Mid(Manufacturer.Text, Len(Manufacturer.Text) - 4, 5) + Mid(Category.Text, Len(Category.Text) - 4, 5)
                End If
                ' Appends the last five characters of Group.Text, the group code after the
                ' padding, to make the 15-character record key.
                V = V + Mid(Group.Text, Len(Group.Text) - 4, 5)
                ' Catalog mode scans Items until its first empty entry; the other mode scans Edit
                ' from 1 to MaxIt.
                Do
                    N = N + 1
                    If Mid(Items(N), 1, 15) = V Then
                        M = M + 1
                        Work(M) = Items(N)
                        Mirror(M) = Items(N)
                    End If
                Loop Until Items(N) = vbNullString
            Else
                V = Mid(Category.Text, Len(Category.Text) - 4, 5) + Mid(Manufacturer.Text, Len(Manufacturer.Text) - 4, 5) + Mid(Group.Text, Len(Group.Text) - 4, 5)
                For N = 1 To MaxIt
                    If Mid(Edit(N), 1, 15) = V Then
                        M = M + 1
                        Work(M) = Edit(N)
                        Mirror(M) = Edit(N)
                    End If
                Next N
            End If

            ' Rounds up to whole pages of 12 with a floor of one. For example, 25 records give
            ' 2.08, so 3 pages; 24 give 2; 0 give 1.
            PageCount = M / 12
            If PageCount > Int(PageCount) Then PageCount = Int(PageCount) + 1
            If PageCount = 0 Then PageCount = 1

            For N = 1 To PageCount
                PageBox.Items.Add(Trim(Str(N)))
            Next N
            PageBox.Text = "1"
            PageMax = PageCount

            ' The forward button appears only when there is a page beyond the first; MinusOne
            ' stays hidden from the reset above.
            If PageMax > 1 Then PlusOne.Visible = True Else PlusOne.Visible = False
            If PageCount > 1 Then PlusOne.Visible = True

            If WorkBox.Text = "Catalog" Then
                M = 0
                ' Trim of the first 200 characters drops the padding spaces, leaving only the
                ' visible name for the tooltip.
                LineIn = Trim(Mid(Group.Text, 1, 200))
                For N = 1 To Len(LineIn)
                    M = M + 1
                    ' M counts characters since the last break. The first space after 40
                    ' characters is replaced in place by CR, so lines wrap at word boundaries near
                    ' 40 characters.
                    If Mid(LineIn, N, 1) = " " And M > 40 Then
                        Mid(LineIn, N, 1) = CR
                        M = 0
                    End If
                Next N
                ToolTip1.SetToolTip(Group, LineIn)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A page change only sets Fresh.Checked and does no other work here.
    ''' </summary>
    Private Sub PageBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageBox.SelectedIndexChanged

        Fresh.Checked = True

    End Sub

    ''' <summary>
    ''' Checking the box hides the per-slot buttons, pictures, descriptions and sub-pictures of all
    ''' 12 slots and shows FullText in each slot instead.
    ''' </summary>
    Private Sub PhotosOff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PhotosOff.CheckedChanged

        If PhotosOff.Checked = True Then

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
            Chart01.Visible = False
            Chart02.Visible = False
            Chart03.Visible = False
            Chart04.Visible = False
            Chart05.Visible = False
            Chart06.Visible = False
            Chart07.Visible = False
            Chart08.Visible = False
            Chart09.Visible = False
            Chart10.Visible = False
            Chart11.Visible = False
            Chart12.Visible = False
            UPC01.Visible = False
            UPC02.Visible = False
            UPC03.Visible = False
            UPC04.Visible = False
            UPC05.Visible = False
            UPC06.Visible = False
            UPC07.Visible = False
            UPC08.Visible = False
            UPC09.Visible = False
            UPC10.Visible = False
            UPC11.Visible = False
            UPC12.Visible = False
            UPC201.Visible = False
            UPC202.Visible = False
            UPC203.Visible = False
            UPC204.Visible = False
            UPC205.Visible = False
            UPC206.Visible = False
            UPC207.Visible = False
            UPC208.Visible = False
            UPC209.Visible = False
            UPC210.Visible = False
            UPC211.Visible = False
            UPC212.Visible = False
            EBAY01.Visible = False
            EBAY02.Visible = False
            EBAY03.Visible = False
            EBAY04.Visible = False
            EBAY05.Visible = False
            EBAY06.Visible = False
            EBAY07.Visible = False
            EBAY08.Visible = False
            EBAY09.Visible = False
            EBAY10.Visible = False
            EBAY11.Visible = False
            EBAY12.Visible = False
            Mercari01.Visible = False
            Mercari02.Visible = False
            Mercari03.Visible = False
            Mercari04.Visible = False
            Mercari05.Visible = False
            Mercari06.Visible = False
            Mercari07.Visible = False
            Mercari08.Visible = False
            Mercari09.Visible = False
            Mercari10.Visible = False
            Mercari11.Visible = False
            Mercari12.Visible = False
            gg01.Visible = False
            gg02.Visible = False
            gg03.Visible = False
            gg04.Visible = False
            gg05.Visible = False
            gg06.Visible = False
            gg07.Visible = False
            gg08.Visible = False
            gg09.Visible = False
            gg10.Visible = False
            gg11.Visible = False
            gg12.Visible = False
            FullText1.Visible = True
            PictureBox1.Visible = False
            ItemDesc01.Visible = False
            FullText2.Visible = True
            PictureBox2.Visible = False
            ItemDesc02.Visible = False
            FullText3.Visible = True
            PictureBox3.Visible = False
            ItemDesc03.Visible = False
            FullText4.Visible = True
            PictureBox4.Visible = False
            ItemDesc04.Visible = False
            FullText5.Visible = True
            PictureBox5.Visible = False
            ItemDesc05.Visible = False
            FullText6.Visible = True
            PictureBox6.Visible = False
            ItemDesc06.Visible = False
            FullText7.Visible = True
            PictureBox7.Visible = False
            ItemDesc07.Visible = False
            FullText8.Visible = True
            PictureBox8.Visible = False
            ItemDesc08.Visible = False
            FullText9.Visible = True
            PictureBox9.Visible = False
            ItemDesc09.Visible = False
            FullText10.Visible = True
            PictureBox10.Visible = False
            ItemDesc10.Visible = False
            FullText11.Visible = True
            PictureBox11.Visible = False
            ItemDesc11.Visible = False
            FullText12.Visible = True
            PictureBox12.Visible = False
            ItemDesc12.Visible = False
            SubPic01.Visible = False
            SubPic05.Visible = False
            SubPic09.Visible = False
            SubPic02.Visible = False
            SubPic06.Visible = False
            SubPic10.Visible = False
            SubPic03.Visible = False
            SubPic07.Visible = False
            SubPic11.Visible = False
            SubPic04.Visible = False
            SubPic08.Visible = False
            SubPic12.Visible = False

        End If

        ' Unchecking restores only the PictureBox and FullText pairs; the other per-slot controls
        ' hidden above keep their current visibility here.
        If PhotosOff.Checked = False Then
            FullText1.Visible = False
            PictureBox1.Visible = True
            FullText2.Visible = False
            PictureBox2.Visible = True
            FullText3.Visible = False
            PictureBox3.Visible = True
            FullText4.Visible = False
            PictureBox4.Visible = True
            FullText5.Visible = False
            PictureBox5.Visible = True
            FullText6.Visible = False
            PictureBox6.Visible = True
            FullText7.Visible = False
            PictureBox7.Visible = True
            FullText8.Visible = False
            PictureBox8.Visible = True
            FullText9.Visible = False
            PictureBox9.Visible = True
            FullText10.Visible = False
            PictureBox10.Visible = True
            FullText11.Visible = False
            PictureBox11.Visible = True
            FullText12.Visible = False
            PictureBox12.Visible = True
        End If

    End Sub

#End Region

End Class
