' Resets the form's twelve item slots to a blank state when the ClearAll check box is ticked, so
' the box works as a one-shot clear button. The single handler walks each group of per-slot
' controls in turn. It drops picture paths and tooltips, repaints backgrounds in dark greys,
' empties text, unticks and hides the per-slot check boxes, and hides the other per-slot controls.
' It ends by zeroing CheckAll and unticking ClearAll itself, so the box is ready to be ticked
' again. Every slot is reached through a control name numbered 1 to 12, so adding or removing a
' per-slot control means editing each matching block below.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Buttons & Boxes "

    ''' <summary>
    ''' Runs on every change of ClearAll, both ticking and unticking. The reset only happens in the
    ''' ticked case, and the handler unticks the box itself once the reset is done.
    ''' </summary>
    Private Sub ClearAll_CheckedChanged(sender As Object, e As EventArgs) Handles ClearAll.CheckedChanged
        ' This guard is needed because unticking ClearAll at the end raises this event a second
        ' time. With Checked now False, that nested call falls straight through, so the reset runs
        ' once per tick instead of recursing.
        If ClearAll.Checked = True Then
            ' Setting ImageLocation to Nothing drops the path each of the twelve main pictures was
            ' loaded from. The slots are listed in pairs (1 and 7, 2 and 8, and so on), but each
            ' line touches only its own control.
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
            ' Repaints every main picture background to RGB 30,30,30, a dark grey, so a cleared
            ' slot shows a flat panel whatever colour it had before.
            PictureBox1.BackColor = Color.FromArgb(30, 30, 30)
            PictureBox2.BackColor = Color.FromArgb(30, 30, 30)
            PictureBox3.BackColor = Color.FromArgb(30, 30, 30)
            PictureBox4.BackColor = Color.FromArgb(30, 30, 30)
            PictureBox5.BackColor = Color.FromArgb(30, 30, 30)
            PictureBox6.BackColor = Color.FromArgb(30, 30, 30)
            PictureBox7.BackColor = Color.FromArgb(30, 30, 30)
            PictureBox8.BackColor = Color.FromArgb(30, 30, 30)
            PictureBox9.BackColor = Color.FromArgb(30, 30, 30)
            PictureBox10.BackColor = Color.FromArgb(30, 30, 30)
            PictureBox11.BackColor = Color.FromArgb(30, 30, 30)
            PictureBox12.BackColor = Color.FromArgb(30, 30, 30)

            ' The description boxes get the same 30,30,30 grey as the pictures, so the picture and
            ' description of a slot match after the reset.
            ItemDesc01.BackColor = Color.FromArgb(30, 30, 30)
            ItemDesc02.BackColor = Color.FromArgb(30, 30, 30)
            ItemDesc03.BackColor = Color.FromArgb(30, 30, 30)
            ItemDesc04.BackColor = Color.FromArgb(30, 30, 30)
            ItemDesc05.BackColor = Color.FromArgb(30, 30, 30)
            ItemDesc06.BackColor = Color.FromArgb(30, 30, 30)
            ItemDesc07.BackColor = Color.FromArgb(30, 30, 30)
            ItemDesc08.BackColor = Color.FromArgb(30, 30, 30)
            ItemDesc09.BackColor = Color.FromArgb(30, 30, 30)
            ItemDesc10.BackColor = Color.FromArgb(30, 30, 30)
            ItemDesc11.BackColor = Color.FromArgb(30, 30, 30)
            ItemDesc12.BackColor = Color.FromArgb(30, 30, 30)

            ' The full-text boxes use 18,18,18, a darker grey than the 30,30,30 used for pictures
            ' and descriptions. Changing one value does not change the other.
            FullText1.BackColor = Color.FromArgb(18, 18, 18)
            FullText2.BackColor = Color.FromArgb(18, 18, 18)
            FullText3.BackColor = Color.FromArgb(18, 18, 18)
            FullText4.BackColor = Color.FromArgb(18, 18, 18)
            FullText5.BackColor = Color.FromArgb(18, 18, 18)
            FullText6.BackColor = Color.FromArgb(18, 18, 18)
            FullText7.BackColor = Color.FromArgb(18, 18, 18)
            FullText8.BackColor = Color.FromArgb(18, 18, 18)
            FullText9.BackColor = Color.FromArgb(18, 18, 18)
            FullText10.BackColor = Color.FromArgb(18, 18, 18)
            FullText11.BackColor = Color.FromArgb(18, 18, 18)
            FullText12.BackColor = Color.FromArgb(18, 18, 18)

            ' From here through the gg block, the Plus, Chart, UPC, EBAY, Mercari and gg controls
            ' of all twelve slots are hidden rather than removed, so other code can show them
            ' again without recreating them.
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
            ' This second UPC group, UPC201 to UPC212, is hidden exactly like UPC01 to UPC12
            ' above. Both groups hold twelve controls, and each must be listed here to stay hidden
            ' after a clear.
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

            ' Passing Nothing to SetToolTip removes the hover caption from each main picture, so a
            ' cleared slot no longer shows the text it had when filled.
            ToolTip1.SetToolTip(PictureBox1, Nothing)
            ToolTip1.SetToolTip(PictureBox7, Nothing)
            ToolTip1.SetToolTip(PictureBox2, Nothing)
            ToolTip1.SetToolTip(PictureBox8, Nothing)
            ToolTip1.SetToolTip(PictureBox3, Nothing)
            ToolTip1.SetToolTip(PictureBox9, Nothing)
            ToolTip1.SetToolTip(PictureBox4, Nothing)
            ToolTip1.SetToolTip(PictureBox10, Nothing)
            ToolTip1.SetToolTip(PictureBox5, Nothing)
            ToolTip1.SetToolTip(PictureBox11, Nothing)
            ToolTip1.SetToolTip(PictureBox6, Nothing)
            ToolTip1.SetToolTip(PictureBox12, Nothing)

            ' The BookPhoto controls lose their captions too, even though they are also hidden
            ' further down. Clearing both means a later re-show does not bring back the old
            ' caption.
            ToolTip1.SetToolTip(BookPhoto1, Nothing)
            ToolTip1.SetToolTip(BookPhoto7, Nothing)
            ToolTip1.SetToolTip(BookPhoto2, Nothing)
            ToolTip1.SetToolTip(BookPhoto8, Nothing)
            ToolTip1.SetToolTip(BookPhoto3, Nothing)
            ToolTip1.SetToolTip(BookPhoto9, Nothing)
            ToolTip1.SetToolTip(BookPhoto4, Nothing)
            ToolTip1.SetToolTip(BookPhoto10, Nothing)
            ToolTip1.SetToolTip(BookPhoto5, Nothing)
            ToolTip1.SetToolTip(BookPhoto11, Nothing)
            ToolTip1.SetToolTip(BookPhoto6, Nothing)
            ToolTip1.SetToolTip(BookPhoto12, Nothing)

            ' Description text is emptied so a reused slot starts with no leftover wording. Its
            ' background was already reset above.
            ItemDesc01.Text = Nothing
            ItemDesc05.Text = Nothing
            ItemDesc09.Text = Nothing
            ItemDesc02.Text = Nothing
            ItemDesc06.Text = Nothing
            ItemDesc10.Text = Nothing
            ItemDesc03.Text = Nothing
            ItemDesc07.Text = Nothing
            ItemDesc11.Text = Nothing
            ItemDesc04.Text = Nothing
            ItemDesc08.Text = Nothing
            ItemDesc12.Text = Nothing

            ' Check box backgrounds go back to Transparent before the boxes are unticked, undoing
            ' any colour set on them earlier.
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

            ' Setting Checked to False raises CheckedChanged only on boxes that were ticked, so
            ' any handler attached to those boxes runs at this point. That happens while the slot
            ' is only partly reset. Boxes that were already unticked raise no event.
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            CheckBox7.Checked = False
            CheckBox8.Checked = False
            CheckBox9.Checked = False
            CheckBox10.Checked = False
            CheckBox11.Checked = False
            CheckBox12.Checked = False

            ' The check boxes are hidden as well as unticked, so the user cannot tick a box in a
            ' cleared slot until other code makes it visible again.
            CheckBox1.Visible = False
            CheckBox5.Visible = False
            CheckBox9.Visible = False
            CheckBox2.Visible = False
            CheckBox6.Visible = False
            CheckBox10.Visible = False
            CheckBox3.Visible = False
            CheckBox7.Visible = False
            CheckBox11.Visible = False
            CheckBox4.Visible = False
            CheckBox8.Visible = False
            CheckBox12.Visible = False

            ' The Update controls of all twelve slots are hidden in the same interleaved slot
            ' order as the surrounding blocks. That order only affects sequencing, since each line
            ' sets its own control.
            Update01.Visible = False
            Update05.Visible = False
            Update09.Visible = False
            Update02.Visible = False
            Update06.Visible = False
            Update10.Visible = False
            Update03.Visible = False
            Update07.Visible = False
            Update11.Visible = False
            Update04.Visible = False
            Update08.Visible = False
            Update12.Visible = False

            ' Record numbers are set to the text "000" rather than emptied, so each label keeps
            ' three zero characters instead of going blank.
            RecNo1.Text = "000"
            RecNo4.Text = "000"
            RecNo7.Text = "000"
            RecNo10.Text = "000"
            RecNo2.Text = "000"
            RecNo5.Text = "000"
            RecNo8.Text = "000"
            RecNo11.Text = "000"
            RecNo3.Text = "000"
            RecNo6.Text = "000"
            RecNo9.Text = "000"
            RecNo12.Text = "000"

            ' Emptying the full text finishes the reset of those boxes, whose background colour
            ' was set earlier in this handler.
            FullText1.Text = Nothing
            FullText5.Text = Nothing
            FullText9.Text = Nothing
            FullText2.Text = Nothing
            FullText6.Text = Nothing
            FullText10.Text = Nothing
            FullText3.Text = Nothing
            FullText7.Text = Nothing
            FullText11.Text = Nothing
            FullText4.Text = Nothing
            FullText8.Text = Nothing
            FullText12.Text = Nothing

            ' BookPhoto text is cleared before the controls are hidden, so if they are shown again
            ' they carry no previous caption.
            BookPhoto1.Text = ""
            BookPhoto5.Text = ""
            BookPhoto9.Text = ""
            BookPhoto2.Text = ""
            BookPhoto6.Text = ""
            BookPhoto10.Text = ""
            BookPhoto3.Text = ""
            BookPhoto7.Text = ""
            BookPhoto11.Text = ""
            BookPhoto4.Text = ""
            BookPhoto8.Text = ""
            BookPhoto12.Text = ""

            BookPhoto1.Visible = False
            BookPhoto5.Visible = False
            BookPhoto9.Visible = False
            BookPhoto2.Visible = False
            BookPhoto6.Visible = False
            BookPhoto10.Visible = False
            BookPhoto3.Visible = False
            BookPhoto7.Visible = False
            BookPhoto11.Visible = False
            BookPhoto4.Visible = False
            BookPhoto8.Visible = False
            BookPhoto12.Visible = False

            ' The SubPic, OwnIt, SpareIt and WantIt blocks hide four more per-slot controls for
            ' every slot. A new per-slot control that should vanish on clear needs a block like
            ' these.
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

            OwnIt01.Visible = False
            OwnIt05.Visible = False
            OwnIt09.Visible = False
            OwnIt02.Visible = False
            OwnIt06.Visible = False
            OwnIt10.Visible = False
            OwnIt03.Visible = False
            OwnIt07.Visible = False
            OwnIt11.Visible = False
            OwnIt04.Visible = False
            OwnIt08.Visible = False
            OwnIt12.Visible = False

            SpareIt01.Visible = False
            SpareIt05.Visible = False
            SpareIt09.Visible = False
            SpareIt02.Visible = False
            SpareIt06.Visible = False
            SpareIt10.Visible = False
            SpareIt03.Visible = False
            SpareIt07.Visible = False
            SpareIt11.Visible = False
            SpareIt04.Visible = False
            SpareIt08.Visible = False
            SpareIt12.Visible = False

            WantIt01.Visible = False
            WantIt05.Visible = False
            WantIt09.Visible = False
            WantIt02.Visible = False
            WantIt06.Visible = False
            WantIt10.Visible = False
            WantIt03.Visible = False
            WantIt07.Visible = False
            WantIt11.Visible = False
            WantIt04.Visible = False
            WantIt08.Visible = False
            WantIt12.Visible = False

            ' CheckAll is not a control, so it needs its own assignment to return to 0 as part of
            ' the same clear. It is easy to miss when adding new state that should reset with the
            ' slots.
            CheckAll = 0
            ' Unticking ClearAll last makes the check box act like a push button, and it re-enters
            ' this handler once, where the guard at the top turns that call into a no-op. Keep
            ' this line last so the box stays ticked until every reset above has run.
            ClearAll.Checked = False

        End If
    End Sub

#End Region

End Class
