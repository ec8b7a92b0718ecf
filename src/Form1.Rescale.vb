' Rearranges the main window's grid of twelve item tiles, four columns by three rows, for one of
' four size presets named in Cfg(5), then brings up the Registration window when NeedReg is 100.
' The handler first fills local measurements from the chosen preset and sizes the form. It then
' places each tile's picture, side-strip controls, text boxes, check boxes and captions relative
' to those measurements. Some positions are read back from controls placed earlier, so block order
' matters: the RichTextBoxes depend on PictureBox1 and PictureBox3, the Update controls on WantIt,
' and PlusOne on PictureBox5.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Security.Permissions
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Lays out the window and all twelve tiles for the size named in Cfg(5), then shows Registration
    ''' when NeedReg is 100. Rescale acts as a one-shot trigger. This handler clears Rescale itself,
    ''' which raises CheckedChanged again. That nested call skips the layout and only runs the
    ''' registration check.
    ''' </summary>
    Private Sub Rescale_CheckedChanged(sender As Object, e As EventArgs) Handles Rescale.CheckedChanged
        ' All measurements start at 0, and only a matching preset branch changes them. If Cfg(5)
        ' matches none of the four strings, the layout below still runs: every control is placed
        ' at 0 with zero picture sizes, and the form is assigned a height and width of 0.
        Dim Row1ImageTop As Integer = 0 ' Row 1 Image Top
        Dim Row2ImageTop As Integer = 0 ' Row 2 Image Top
        Dim Row3ImageTop As Integer = 0 ' Row 3 Image Top
        Dim ButtonsColumn1Left As Integer = 0 ' Buttons Column 1 Top Left
        Dim ButtonsColumn2Left As Integer = 0 ' Buttons Column 2 Top Left
        Dim ButtonsColumn3Left As Integer = 0 ' Buttons Column 3 Top Left
        Dim ButtonsColumn4Left As Integer = 0 ' Buttons Column 4 Top Left
        Dim LabelRow1Top As Integer = 0 ' Label Row 1 Top
        Dim LabelRow2Top As Integer = 0 ' Label Row 2 Top
        Dim LabelRow3Top As Integer = 0 ' Label Row 3 Top
        Dim DescriptionRow1Top As Integer = 0 ' Item Description Row 1 Top
        Dim DescriptionRow2Top As Integer = 0 ' Item Description Row 2 Top
        Dim DescriptionRow3Top As Integer = 0 ' Item Description Row 3 Top
        Dim PictureHeight As Integer = 0 ' PictureBox Height
        Dim PictureWidth As Integer = 0 ' PictureBox Width
        Dim FullTextHeight As Integer = 0 ' FullText Height
        Dim FullTextWidth As Integer = 0 ' FullText Width
        Dim BookPhotoColumn1Left As Integer = 0 ' BookPhoto Left Column 1
        Dim BookPhotoColumn2Left As Integer = 0 ' BookPhoto Left Column 2
        Dim BookPhotoColumn3Left As Integer = 0 ' BookPhoto Left Column 3
        Dim BookPhotoColumn4Left As Integer = 0 ' BookPhoto Left Column 4
        Dim FormHeight As Integer = 0 ' Form Height
        Dim FormWidth As Integer = 0 ' Form Width
        Dim SubPicColumn1Left As Integer = 0 ' SubPic Left Column 1
        Dim SubPicColumn2Left As Integer = 0 ' SubPic Left Column 2
        Dim SubPicColumn3Left As Integer = 0 ' SubPic Left Column 3
        Dim SubPicColumn4Left As Integer = 0 ' SubPic Left Column 4
        Dim BookPhotoRow1Top As Integer = 0 ' BookPhoto Top Row 1
        Dim BookPhotoRow2Top As Integer = 0 ' BookPhoto Top Row 2
        Dim BookPhotoRow3Top As Integer = 0 ' BookPhoto Top Row 3
        ' These four are not set by any preset. They are read back from PictureBox1 and
        ' PictureBox3 after those boxes are placed, so they hold whatever position and size the
        ' boxes actually ended up with.
        Dim Picture1Width As Integer = 0
        Dim Picture1Left As Integer = 0
        Dim Picture3Left As Integer = 0
        Dim RichTextHeight As Integer = 0
        ' Layout runs only while Rescale is checked. When it is unchecked, everything down to the
        ' NeedReg check is skipped.
        If Rescale.Checked = True Then
            ' Each preset is a separate If rather than ElseIf, and each compares Cfg(5) to an
            ' exact string. The four strings differ, so at most one branch fills the values.
            ' Compact keeps Normal's widths and column positions and only shortens the pictures to
            ' 145 px high, which pulls every row, label and the form bottom upward.
            If Cfg(5) = "Compact" Then
                FormHeight = 682 ' Form Height
                FormWidth = 906 ' Form Width
                ' Within every preset the row tops step by picture height plus 36. Compact gives
                ' 97, 278, 459, a step of 145 + 36 = 181.
                Row1ImageTop = 97 ' Row 1 Image Top
                Row2ImageTop = 278 ' Row 2 Image Top
                Row3ImageTop = 459 ' Row 3 Image Top
                ' Column lefts step by picture width plus 34, then plus 33. With Compact and
                ' Normal's 175-px pictures, 38, 247, 455, 663 are steps of 209, 208 and 208.
                ButtonsColumn1Left = 38 ' Buttons Column1
                ButtonsColumn2Left = 247 ' Buttons Column 2
                ButtonsColumn3Left = 455 ' Buttons Column 3
                ButtonsColumn4Left = 663 ' Buttons Column 4
                ' In every preset a label row top sits 13 px above the bottom of its picture row.
                ' Here 97 + 145 = 242, and 242 - 13 = 229. Description tops are 8 px above the
                ' labels. BookPhoto tops equal the labels, except row 1, which is one pixel
                ' higher.
                LabelRow1Top = 229 ' Label Row 1
                LabelRow2Top = 410 ' Label Row 2
                LabelRow3Top = 591 ' Label Row 3
                BookPhotoRow1Top = 228 ' BookPhoto Row 1
                BookPhotoRow2Top = 410 ' BookPhoto Row 2
                BookPhotoRow3Top = 591 ' BookPhoto Row 3
                DescriptionRow1Top = 221 ' Item Description Row 1
                DescriptionRow2Top = 402 ' Item Description Row 2
                DescriptionRow3Top = 583 ' Item Description Row 3
                PictureHeight = 145 ' PictureBox Height
                PictureWidth = 175 ' PictureBox Width
                FullTextHeight = 145 ' FullText Height
                FullTextWidth = 175 ' FullText Width
                ' BookPhoto lefts are fixed per preset rather than derived from the columns.
                ' Compact column 1 at 177 is 36 px left of the picture's right edge at 38 + 175 =
                ' 213.
                BookPhotoColumn1Left = 177 ' BookPhoto Left Column 1
                BookPhotoColumn2Left = 387 ' BookPhoto Left Column 2
                BookPhotoColumn3Left = 595 ' BookPhoto Left Column 3
                BookPhotoColumn4Left = 803 ' BookPhoto Left Column 4
                ' This preset value lasts only until the end of the layout, where PlusOne.Left is
                ' set again from Me.Width.
                PlusOne.Left = 842 ' Plus Sign
                PlusOne.Refresh()
                ' SubPic lefts sit 18 px inside the right edge of their column's picture in every
                ' preset and column. Column 1's picture ends at 38 + 175 = 213, and 213 - 18 =
                ' 195.
                SubPicColumn1Left = 195 ' SubPic Left Column 1
                SubPicColumn2Left = 404 ' SubPic Left Column 2
                SubPicColumn3Left = 612 ' SubPic Left Column 3
                SubPicColumn4Left = 820 ' SubPic Left Column 4
            End If
            ' Normal uses square 175 x 175 pictures. Rows therefore step by 175 + 36 = 211 (97,
            ' 308, 519), while columns and form width match Compact.
            If Cfg(5) = "Normal" Then
                FormHeight = 757 ' Form Height
                FormWidth = 906 ' Form Width
                Row1ImageTop = 97 ' Row 1 Image Top
                Row2ImageTop = 308 ' Row 2 Image Top
                Row3ImageTop = 519 ' Row 3 Image Top
                ButtonsColumn1Left = 38 ' Buttons Column1
                ButtonsColumn2Left = 247 ' Buttons Column 2
                ButtonsColumn3Left = 455 ' Buttons Column 3
                ButtonsColumn4Left = 663 ' Buttons Column 4
                LabelRow1Top = 259 ' Label Row 1
                LabelRow2Top = 470 ' Label Row 2
                LabelRow3Top = 681 ' Label Row 3
                BookPhotoRow1Top = 258 ' BookPhoto Row 1
                BookPhotoRow2Top = 470 ' BookPhoto Row 2
                BookPhotoRow3Top = 681 ' BookPhoto Row 3
                DescriptionRow1Top = 251 ' Item Description Row 1
                DescriptionRow2Top = 462 ' Item Description Row 2
                DescriptionRow3Top = 673 ' Item Description Row 3
                ' Label row 1 follows from this height: 97 + 175 - 13 = 259.
                PictureHeight = 175 ' PictureBox Height
                PictureWidth = 175 ' PictureBox Width
                FullTextHeight = 175 ' FullText Height
                FullTextWidth = 175 ' FullText Width
                BookPhotoColumn1Left = 175 ' BookPhoto Left Column 1
                BookPhotoColumn2Left = 382 ' BookPhoto Left Column 2
                BookPhotoColumn3Left = 590 ' BookPhoto Left Column 3
                BookPhotoColumn4Left = 798 ' BookPhoto Left Column 4
                PlusOne.Left = 842 ' Plus Sign
                PlusOne.Refresh()
                SubPicColumn1Left = 195 ' SubPic Left Column 1
                SubPicColumn2Left = 404 ' SubPic Left Column 2
                SubPicColumn3Left = 612 ' SubPic Left Column 3
                SubPicColumn4Left = 820 ' SubPic Left Column 4
            End If
            ' Large uses 200 x 200 pictures, so rows step by 236 and columns by 234, then 233.
            ' Label row 1 is 97 + 200 - 13 = 284.
            If Cfg(5) = "Large" Then
                FormHeight = 832 ' Form Height
                FormWidth = 1006 ' Form Width
                Row1ImageTop = 97 ' Row 1 Image Top
                Row2ImageTop = 333 ' Row 2 Image Top
                Row3ImageTop = 569 ' Row 3 Image Top
                ButtonsColumn1Left = 38 ' Buttons Column1
                ButtonsColumn2Left = 272 ' Buttons Column 2
                ButtonsColumn3Left = 505 ' Buttons Column 3
                ButtonsColumn4Left = 738 ' Buttons Column 4
                LabelRow1Top = 284 ' Label Row 1
                LabelRow2Top = 520 ' Label Row 2
                LabelRow3Top = 756 ' Label Row 3
                BookPhotoRow1Top = 283 ' BookPhoto Row 1
                BookPhotoRow2Top = 520 ' BookPhoto Row 2
                BookPhotoRow3Top = 756 ' BookPhoto Row 3
                DescriptionRow1Top = 276 ' Item Description Row 1
                DescriptionRow2Top = 512 ' Item Description Row 2
                DescriptionRow3Top = 748 ' Item Description Row 3
                PictureHeight = 200 ' PictureBox Height
                PictureWidth = 200 ' PictureBox Width
                FullTextHeight = 200 ' FullText Height
                FullTextWidth = 200 ' FullText Width
                BookPhotoColumn1Left = 202 ' BookPhoto Left Column 1
                BookPhotoColumn2Left = 437 ' BookPhoto Left Column 2
                BookPhotoColumn3Left = 670 ' BookPhoto Left Column 3
                BookPhotoColumn4Left = 903 ' BookPhoto Left Column 4
                PlusOne.Left = 942 ' Plus Sign
                PlusOne.Refresh()
                SubPicColumn1Left = 220 ' SubPic Left Column 1
                SubPicColumn2Left = 454 ' SubPic Left Column 2
                SubPicColumn3Left = 687 ' SubPic Left Column 3
                SubPicColumn4Left = 920 ' SubPic Left Column 4
            End If
            ' Extra Large uses 225 x 225 pictures, so rows step by 261 and columns by 259, then
            ' 258. Across the presets the form height grows by 75 each step (682, 757, 832, 907),
            ' and from Normal up the width grows by 100.
            If Cfg(5) = "Extra Large" Then
                FormHeight = 907 ' Form Height
                FormWidth = 1106 ' Form Width
                Row1ImageTop = 97 ' Row 1 Image Top
                Row2ImageTop = 358 ' Row 2 Image Top
                Row3ImageTop = 619 ' Row 3 Image Top
                ButtonsColumn1Left = 38 ' Buttons Column1
                ButtonsColumn2Left = 297 ' Buttons Column 2
                ButtonsColumn3Left = 555 ' Buttons Column 3
                ButtonsColumn4Left = 813 ' Buttons Column 4
                LabelRow1Top = 309 ' Label Row 1
                LabelRow2Top = 570 ' Label Row 2
                LabelRow3Top = 831 ' Label Row 3
                BookPhotoRow1Top = 308 ' BookPhoto Row 1
                BookPhotoRow2Top = 570 ' BookPhoto Row 2
                BookPhotoRow3Top = 831 ' BookPhoto Row 3
                DescriptionRow1Top = 301 ' Item Description Row 1
                DescriptionRow2Top = 562 ' Item Description Row 2
                DescriptionRow3Top = 823 ' Item Description Row 3
                PictureHeight = 225 ' PictureBox Height
                PictureWidth = 225 ' PictureBox Width
                FullTextHeight = 225 ' FullText Height
                FullTextWidth = 225 ' FullText Width
                BookPhotoColumn1Left = 226 ' BookPhoto Left Column 1
                BookPhotoColumn2Left = 487 ' BookPhoto Left Column 2
                BookPhotoColumn3Left = 745 ' BookPhoto Left Column 3
                BookPhotoColumn4Left = 1003 ' BookPhoto Left Column 4
                PlusOne.Left = 1042  ' Plus Sign
                PlusOne.Refresh()
                SubPicColumn1Left = 245 ' SubPic Left Column 1
                SubPicColumn2Left = 504 ' SubPic Left Column 2
                SubPicColumn3Left = 762 ' SubPic Left Column 3
                SubPicColumn4Left = 1020 ' SubPic Left Column 4
            End If

            ' The form is sized before any child control moves. Me.Width is read again later to
            ' centre Panel8, stretch Panel1 and place PlusOne, so those follow whatever width the
            ' form actually takes here.
            Me.Height = FormHeight
            Me.Width = FormWidth

            ' The side strip starts 2 px right of the picture. It uses FullTextWidth, not
            ' PictureWidth. The two are equal in every preset and must stay equal, or
            ' the strip drifts off the picture. In Normal, column 1 gives 38 + 175 + 2 = 215.
            Plus01.Left = ButtonsColumn1Left + FullTextWidth + 2
            Plus05.Left = ButtonsColumn1Left + FullTextWidth + 2
            Plus09.Left = ButtonsColumn1Left + FullTextWidth + 2
            Plus02.Left = ButtonsColumn2Left + FullTextWidth + 2
            Plus06.Left = ButtonsColumn2Left + FullTextWidth + 2
            Plus10.Left = ButtonsColumn2Left + FullTextWidth + 2
            Plus03.Left = ButtonsColumn3Left + FullTextWidth + 2
            Plus07.Left = ButtonsColumn3Left + FullTextWidth + 2
            Plus11.Left = ButtonsColumn3Left + FullTextWidth + 2
            Plus04.Left = ButtonsColumn4Left + FullTextWidth + 2
            Plus08.Left = ButtonsColumn4Left + FullTextWidth + 2
            Plus12.Left = ButtonsColumn4Left + FullTextWidth + 2

            ' Chart boxes get the same Left as the Plus boxes and, further down, the same Top. In
            ' each tile the two therefore share one spot at the head of the side strip.
            Chart01.Left = ButtonsColumn1Left + FullTextWidth + 2
            Chart05.Left = ButtonsColumn1Left + FullTextWidth + 2
            Chart09.Left = ButtonsColumn1Left + FullTextWidth + 2
            Chart02.Left = ButtonsColumn2Left + FullTextWidth + 2
            Chart06.Left = ButtonsColumn2Left + FullTextWidth + 2
            Chart10.Left = ButtonsColumn2Left + FullTextWidth + 2
            Chart03.Left = ButtonsColumn3Left + FullTextWidth + 2
            Chart07.Left = ButtonsColumn3Left + FullTextWidth + 2
            Chart11.Left = ButtonsColumn3Left + FullTextWidth + 2
            Chart04.Left = ButtonsColumn4Left + FullTextWidth + 2
            Chart08.Left = ButtonsColumn4Left + FullTextWidth + 2
            Chart12.Left = ButtonsColumn4Left + FullTextWidth + 2

            ' Offset 0: the first strip entry is level with the top of its picture row.
            Chart01.Top = Row1ImageTop
            Chart02.Top = Row1ImageTop
            Chart03.Top = Row1ImageTop
            Chart04.Top = Row1ImageTop
            Chart05.Top = Row2ImageTop
            Chart06.Top = Row2ImageTop
            Chart07.Top = Row2ImageTop
            Chart08.Top = Row2ImageTop
            Chart09.Top = Row3ImageTop
            Chart10.Top = Row3ImageTop
            Chart11.Top = Row3ImageTop
            Chart12.Top = Row3ImageTop

            ' UPC sits 40 px below the row top. The first 40 px of the strip are left to the Plus
            ' and Chart controls.
            UPC01.Left = ButtonsColumn1Left + FullTextWidth + 2
            UPC05.Left = ButtonsColumn1Left + FullTextWidth + 2
            UPC09.Left = ButtonsColumn1Left + FullTextWidth + 2
            UPC02.Left = ButtonsColumn2Left + FullTextWidth + 2
            UPC06.Left = ButtonsColumn2Left + FullTextWidth + 2
            UPC10.Left = ButtonsColumn2Left + FullTextWidth + 2
            UPC03.Left = ButtonsColumn3Left + FullTextWidth + 2
            UPC07.Left = ButtonsColumn3Left + FullTextWidth + 2
            UPC11.Left = ButtonsColumn3Left + FullTextWidth + 2
            UPC04.Left = ButtonsColumn4Left + FullTextWidth + 2
            UPC08.Left = ButtonsColumn4Left + FullTextWidth + 2
            UPC12.Left = ButtonsColumn4Left + FullTextWidth + 2

            ' Normal row 2 gives 308 + 40 = 348.
            UPC01.Top = Row1ImageTop + 40
            UPC02.Top = Row1ImageTop + 40
            UPC03.Top = Row1ImageTop + 40
            UPC04.Top = Row1ImageTop + 40
            UPC05.Top = Row2ImageTop + 40
            UPC06.Top = Row2ImageTop + 40
            UPC07.Top = Row2ImageTop + 40
            UPC08.Top = Row2ImageTop + 40
            UPC09.Top = Row3ImageTop + 40
            UPC10.Top = Row3ImageTop + 40
            UPC11.Top = Row3ImageTop + 40
            UPC12.Top = Row3ImageTop + 40

            ' This second UPC control shares the strip column and sits 20 px below the first, at
            ' +60.
            UPC201.Left = ButtonsColumn1Left + FullTextWidth + 2
            UPC205.Left = ButtonsColumn1Left + FullTextWidth + 2
            UPC209.Left = ButtonsColumn1Left + FullTextWidth + 2
            UPC202.Left = ButtonsColumn2Left + FullTextWidth + 2
            UPC206.Left = ButtonsColumn2Left + FullTextWidth + 2
            UPC210.Left = ButtonsColumn2Left + FullTextWidth + 2
            UPC203.Left = ButtonsColumn3Left + FullTextWidth + 2
            UPC207.Left = ButtonsColumn3Left + FullTextWidth + 2
            UPC211.Left = ButtonsColumn3Left + FullTextWidth + 2
            UPC204.Left = ButtonsColumn4Left + FullTextWidth + 2
            UPC208.Left = ButtonsColumn4Left + FullTextWidth + 2
            UPC212.Left = ButtonsColumn4Left + FullTextWidth + 2

            ' Normal row 2 gives 308 + 60 = 368.
            UPC201.Top = Row1ImageTop + 60
            UPC202.Top = Row1ImageTop + 60
            UPC203.Top = Row1ImageTop + 60
            UPC204.Top = Row1ImageTop + 60
            UPC205.Top = Row2ImageTop + 60
            UPC206.Top = Row2ImageTop + 60
            UPC207.Top = Row2ImageTop + 60
            UPC208.Top = Row2ImageTop + 60
            UPC209.Top = Row3ImageTop + 60
            UPC210.Top = Row3ImageTop + 60
            UPC211.Top = Row3ImageTop + 60
            UPC212.Top = Row3ImageTop + 60

            ' EBAY continues the 20 px step down the strip, at +80.
            EBAY01.Left = ButtonsColumn1Left + FullTextWidth + 2
            EBAY05.Left = ButtonsColumn1Left + FullTextWidth + 2
            EBAY09.Left = ButtonsColumn1Left + FullTextWidth + 2
            EBAY02.Left = ButtonsColumn2Left + FullTextWidth + 2
            EBAY06.Left = ButtonsColumn2Left + FullTextWidth + 2
            EBAY10.Left = ButtonsColumn2Left + FullTextWidth + 2
            EBAY03.Left = ButtonsColumn3Left + FullTextWidth + 2
            EBAY07.Left = ButtonsColumn3Left + FullTextWidth + 2
            EBAY11.Left = ButtonsColumn3Left + FullTextWidth + 2
            EBAY04.Left = ButtonsColumn4Left + FullTextWidth + 2
            EBAY08.Left = ButtonsColumn4Left + FullTextWidth + 2
            EBAY12.Left = ButtonsColumn4Left + FullTextWidth + 2

            ' Normal row 1 puts EBAY at 97 + 80 = 177.
            EBAY01.Top = Row1ImageTop + 80
            EBAY02.Top = Row1ImageTop + 80
            EBAY03.Top = Row1ImageTop + 80
            EBAY04.Top = Row1ImageTop + 80
            EBAY05.Top = Row2ImageTop + 80
            EBAY06.Top = Row2ImageTop + 80
            EBAY07.Top = Row2ImageTop + 80
            EBAY08.Top = Row2ImageTop + 80
            EBAY09.Top = Row3ImageTop + 80
            EBAY10.Top = Row3ImageTop + 80
            EBAY11.Top = Row3ImageTop + 80
            EBAY12.Top = Row3ImageTop + 80

            ' Mercari continues the step at +100.
            Mercari01.Left = ButtonsColumn1Left + FullTextWidth + 2
            Mercari05.Left = ButtonsColumn1Left + FullTextWidth + 2
            Mercari09.Left = ButtonsColumn1Left + FullTextWidth + 2
            Mercari02.Left = ButtonsColumn2Left + FullTextWidth + 2
            Mercari06.Left = ButtonsColumn2Left + FullTextWidth + 2
            Mercari10.Left = ButtonsColumn2Left + FullTextWidth + 2
            Mercari03.Left = ButtonsColumn3Left + FullTextWidth + 2
            Mercari07.Left = ButtonsColumn3Left + FullTextWidth + 2
            Mercari11.Left = ButtonsColumn3Left + FullTextWidth + 2
            Mercari04.Left = ButtonsColumn4Left + FullTextWidth + 2
            Mercari08.Left = ButtonsColumn4Left + FullTextWidth + 2
            Mercari12.Left = ButtonsColumn4Left + FullTextWidth + 2

            Mercari01.Top = Row1ImageTop + 100
            Mercari02.Top = Row1ImageTop + 100
            Mercari03.Top = Row1ImageTop + 100
            Mercari04.Top = Row1ImageTop + 100
            Mercari05.Top = Row2ImageTop + 100
            Mercari06.Top = Row2ImageTop + 100
            Mercari07.Top = Row2ImageTop + 100
            Mercari08.Top = Row2ImageTop + 100
            Mercari09.Top = Row3ImageTop + 100
            Mercari10.Top = Row3ImageTop + 100
            Mercari11.Top = Row3ImageTop + 100
            Mercari12.Top = Row3ImageTop + 100

            ' gg at +120 is the lowest strip entry. Even in Compact, 278 + 120 = 398 stays inside
            ' the 145 px picture that ends at 278 + 145 = 423.
            gg01.Left = ButtonsColumn1Left + FullTextWidth + 2
            gg05.Left = ButtonsColumn1Left + FullTextWidth + 2
            gg09.Left = ButtonsColumn1Left + FullTextWidth + 2
            gg02.Left = ButtonsColumn2Left + FullTextWidth + 2
            gg06.Left = ButtonsColumn2Left + FullTextWidth + 2
            gg10.Left = ButtonsColumn2Left + FullTextWidth + 2
            gg03.Left = ButtonsColumn3Left + FullTextWidth + 2
            gg07.Left = ButtonsColumn3Left + FullTextWidth + 2
            gg11.Left = ButtonsColumn3Left + FullTextWidth + 2
            gg04.Left = ButtonsColumn4Left + FullTextWidth + 2
            gg08.Left = ButtonsColumn4Left + FullTextWidth + 2
            gg12.Left = ButtonsColumn4Left + FullTextWidth + 2

            gg01.Top = Row1ImageTop + 120
            gg02.Top = Row1ImageTop + 120
            gg03.Top = Row1ImageTop + 120
            gg04.Top = Row1ImageTop + 120
            gg05.Top = Row2ImageTop + 120
            gg06.Top = Row2ImageTop + 120
            gg07.Top = Row2ImageTop + 120
            gg08.Top = Row2ImageTop + 120
            gg09.Top = Row3ImageTop + 120
            gg10.Top = Row3ImageTop + 120
            gg11.Top = Row3ImageTop + 120
            gg12.Top = Row3ImageTop + 120

            ' Size all of the Pictures

            Plus01.Top = Row1ImageTop
            ' Plus tops match the Chart tops set above, completing the shared spot at offset 0.
            Plus02.Top = Row1ImageTop
            Plus03.Top = Row1ImageTop
            Plus04.Top = Row1ImageTop

            Plus05.Top = Row2ImageTop
            Plus06.Top = Row2ImageTop
            Plus07.Top = Row2ImageTop
            Plus08.Top = Row2ImageTop

            Plus09.Top = Row3ImageTop
            Plus10.Top = Row3ImageTop
            Plus11.Top = Row3ImageTop
            Plus12.Top = Row3ImageTop

            ' Tiles are numbered left to right, then down: tile n sits in row (n - 1) \ 4 + 1 and
            ' column (n - 1) Mod 4 + 1. So PictureBox7 lands in row 2, column 3. Every per-tile
            ' control below uses the same numbering.
            PictureBox1.Height = PictureHeight
            PictureBox1.Width = PictureWidth
            PictureBox1.Left = ButtonsColumn1Left
            PictureBox1.Top = Row1ImageTop

            ' Refresh repaints the control at once instead of waiting for the next paint message,
            ' so each box is redrawn in its new place as the layout proceeds.
            PictureBox1.Refresh()

            PictureBox2.Height = PictureHeight
            PictureBox2.Width = PictureWidth
            PictureBox2.Left = ButtonsColumn2Left
            PictureBox2.Top = Row1ImageTop

            PictureBox2.Refresh()

            PictureBox3.Height = PictureHeight
            PictureBox3.Width = PictureWidth
            PictureBox3.Left = ButtonsColumn3Left
            PictureBox3.Top = Row1ImageTop

            PictureBox3.Refresh()

            PictureBox4.Height = PictureHeight
            PictureBox4.Width = PictureWidth
            PictureBox4.Left = ButtonsColumn4Left
            PictureBox4.Top = Row1ImageTop

            PictureBox4.Refresh()

            ' PictureBox5's final Top and Height are read at the end to place PlusOne and
            ' MinusOne, so this box must be laid out before that step.
            PictureBox5.Height = PictureHeight
            PictureBox5.Width = PictureWidth
            PictureBox5.Left = ButtonsColumn1Left
            PictureBox5.Top = Row2ImageTop

            PictureBox5.Refresh()

            PictureBox6.Height = PictureHeight
            PictureBox6.Width = PictureWidth
            PictureBox6.Left = ButtonsColumn2Left
            PictureBox6.Top = Row2ImageTop
            PictureBox6.Refresh()

            PictureBox7.Height = PictureHeight
            PictureBox7.Width = PictureWidth
            PictureBox7.Left = ButtonsColumn3Left
            PictureBox7.Top = Row2ImageTop

            PictureBox7.Refresh()

            PictureBox8.Height = PictureHeight
            PictureBox8.Width = PictureWidth
            PictureBox8.Left = ButtonsColumn4Left
            PictureBox8.Top = Row2ImageTop

            PictureBox8.Refresh()

            PictureBox9.Height = PictureHeight
            PictureBox9.Width = PictureWidth
            PictureBox9.Left = ButtonsColumn1Left
            PictureBox9.Top = Row3ImageTop

            PictureBox9.Refresh()

            PictureBox10.Height = PictureHeight
            PictureBox10.Width = PictureWidth
            PictureBox10.Left = ButtonsColumn2Left
            PictureBox10.Top = Row3ImageTop

            PictureBox10.Refresh()

            PictureBox11.Height = PictureHeight
            PictureBox11.Width = PictureWidth
            PictureBox11.Left = ButtonsColumn3Left
            PictureBox11.Top = Row3ImageTop

            PictureBox11.Refresh()

            PictureBox12.Height = PictureHeight
            PictureBox12.Width = PictureWidth
            PictureBox12.Left = ButtonsColumn4Left
            PictureBox12.Top = Row3ImageTop

            PictureBox12.Refresh()
            ' These reads must stay after PictureBox1 and PictureBox3 are placed. Moved earlier,
            ' they would pick up the boxes' previous positions.
            Picture1Width = PictureBox1.Width
            Picture1Left = PictureBox1.Left
            Picture3Left = PictureBox3.Left
            ' RichTextBoxes are one pixel taller than a tile picture: 176 in Normal.
            RichTextHeight = PictureBox1.Height + 1
            ' RichTextBox1 starts at the right edge of the column 1 picture. In Normal that is 38
            ' + 175 = 213, and with width 417 it reaches 630, the right edge of the column 3
            ' picture.
            RichTextBox1.Left = ButtonsColumn1Left + Picture1Width
            RichTextBox1.Top = Row1ImageTop
            RichTextBox1.Height = RichTextHeight
            ' Picture3Left - Picture1Left is the distance from column 1 to column 3, two column
            ' steps. In Normal, 455 - 38 = 417.
            RichTextBox1.Width = Picture3Left - Picture1Left
            ' The boxes are laid out hidden. BringToFront only sets their stacking order, so
            ' whenever they are shown they cover the pictures and strip controls beneath them.
            RichTextBox1.Visible = False
            RichTextBox1.BringToFront()
            RichTextBox1.Refresh()

            ' RichTextBox2 is the same shape shifted one column. In Normal it runs from 247 + 175
            ' = 422 to 839.
            RichTextBox2.Left = ButtonsColumn2Left + Picture1Width
            RichTextBox2.Top = Row1ImageTop
            RichTextBox2.Height = RichTextHeight
            RichTextBox2.Width = Picture3Left - Picture1Left
            RichTextBox2.Visible = False
            RichTextBox2.BringToFront()
            RichTextBox2.Refresh()


            ' RichTextBox3 and RichTextBox4 start on the picture itself rather than beside it. In
            ' Normal, RichTextBox3 spans 38 to 455, over the column 1 and column 2 pictures.
            RichTextBox3.Left = ButtonsColumn1Left
            RichTextBox3.Top = Row1ImageTop
            RichTextBox3.Height = RichTextHeight
            RichTextBox3.Width = Picture3Left - Picture1Left
            RichTextBox3.Visible = False
            RichTextBox3.BringToFront()
            RichTextBox3.Refresh()

            RichTextBox4.Left = ButtonsColumn2Left
            RichTextBox4.Top = Row1ImageTop
            RichTextBox4.Height = RichTextHeight
            RichTextBox4.Width = Picture3Left - Picture1Left
            RichTextBox4.Visible = False
            RichTextBox4.BringToFront()
            RichTextBox4.Refresh()

            ' Rows 2 and 3 repeat the row 1 pattern from their own row top. Boxes 5, 6, 9 and 10
            ' start beside the column 1 and 2 pictures; boxes 7, 8, 11 and 12 start on them. No
            ' RichTextBox uses the column 3 or 4 lefts.
            RichTextBox5.Left = ButtonsColumn1Left + Picture1Width
            RichTextBox5.Top = Row2ImageTop
            RichTextBox5.Height = RichTextHeight
            RichTextBox5.Width = Picture3Left - Picture1Left
            RichTextBox5.Visible = False
            RichTextBox5.BringToFront()
            RichTextBox5.Refresh()

            RichTextBox6.Left = ButtonsColumn2Left + Picture1Width
            RichTextBox6.Top = Row2ImageTop
            RichTextBox6.Height = RichTextHeight
            RichTextBox6.Width = Picture3Left - Picture1Left
            RichTextBox6.Visible = False
            RichTextBox6.BringToFront()
            RichTextBox6.Refresh()

            RichTextBox7.Left = ButtonsColumn1Left
            RichTextBox7.Top = Row2ImageTop
            RichTextBox7.Height = RichTextHeight
            RichTextBox7.Width = Picture3Left - Picture1Left
            RichTextBox7.Visible = False
            RichTextBox7.BringToFront()
            RichTextBox7.Refresh()

            RichTextBox8.Left = ButtonsColumn2Left
            RichTextBox8.Top = Row2ImageTop
            RichTextBox8.Height = RichTextHeight
            RichTextBox8.Width = Picture3Left - Picture1Left
            RichTextBox8.Visible = False
            RichTextBox8.BringToFront()
            RichTextBox8.Refresh()


            RichTextBox9.Left = ButtonsColumn1Left + Picture1Width
            RichTextBox9.Top = Row3ImageTop
            RichTextBox9.Height = RichTextHeight
            RichTextBox9.Width = Picture3Left - Picture1Left
            RichTextBox9.Visible = False
            RichTextBox9.BringToFront()
            RichTextBox9.Refresh()

            RichTextBox10.Left = ButtonsColumn2Left + Picture1Width
            RichTextBox10.Top = Row3ImageTop
            RichTextBox10.Height = RichTextHeight
            RichTextBox10.Width = Picture3Left - Picture1Left
            RichTextBox10.Visible = False
            RichTextBox10.BringToFront()
            RichTextBox10.Refresh()

            RichTextBox11.Left = ButtonsColumn1Left
            RichTextBox11.Top = Row3ImageTop
            RichTextBox11.Height = RichTextHeight
            RichTextBox11.Width = Picture3Left - Picture1Left
            RichTextBox11.Visible = False
            RichTextBox11.BringToFront()
            RichTextBox11.Refresh()

            RichTextBox12.Left = ButtonsColumn2Left
            RichTextBox12.Top = Row3ImageTop
            RichTextBox12.Height = RichTextHeight
            RichTextBox12.Width = Picture3Left - Picture1Left
            RichTextBox12.Visible = False
            RichTextBox12.BringToFront()
            RichTextBox12.Refresh()

            ' Check boxes sit 15 px below the label row, which is 2 px under the picture. In
            ' Normal, 259 + 15 = 274, and the picture bottom is 97 + 175 = 272. In Compact, 229 +
            ' 15 = 244, and the bottom is 242.
            CheckBox1.Top = LabelRow1Top + 15
            CheckBox1.Left = ButtonsColumn1Left
            CheckBox1.Refresh()
            CheckBox2.Top = LabelRow1Top + 15
            CheckBox2.Left = ButtonsColumn2Left
            CheckBox2.Refresh()
            CheckBox3.Top = LabelRow1Top + 15
            CheckBox3.Left = ButtonsColumn3Left
            CheckBox3.Refresh()
            CheckBox4.Top = LabelRow1Top + 15
            CheckBox4.Left = ButtonsColumn4Left
            CheckBox4.Refresh()
            CheckBox5.Top = LabelRow2Top + 15
            CheckBox5.Left = ButtonsColumn1Left
            CheckBox5.Refresh()
            CheckBox6.Top = LabelRow2Top + 15
            CheckBox6.Left = ButtonsColumn2Left
            CheckBox6.Refresh()
            CheckBox7.Top = LabelRow2Top + 15
            CheckBox7.Left = ButtonsColumn3Left
            CheckBox7.Refresh()
            CheckBox8.Top = LabelRow2Top + 15
            CheckBox8.Left = ButtonsColumn4Left
            CheckBox8.Refresh()
            CheckBox9.Top = LabelRow3Top + 15
            CheckBox9.Left = ButtonsColumn1Left
            CheckBox9.Refresh()
            CheckBox10.Top = LabelRow3Top + 15
            CheckBox10.Left = ButtonsColumn2Left
            CheckBox10.Refresh()
            CheckBox11.Top = LabelRow3Top + 15
            CheckBox11.Left = ButtonsColumn3Left
            CheckBox11.Refresh()
            CheckBox12.Top = LabelRow3Top + 15
            CheckBox12.Left = ButtonsColumn4Left
            CheckBox12.Refresh()
            ' OwnIt, SpareIt and WantIt share the check box's top and sit at column + 15, + 31 and
            ' + 46. Left to right the order is check box, OwnIt, SpareIt, WantIt, even though the
            ' code sets WantIt before SpareIt. Normal column 2 gives 247, 262, 278, 293.
            OwnIt01.Top = LabelRow1Top + 15
            OwnIt01.Left = ButtonsColumn1Left + 15
            OwnIt01.Refresh()

            WantIt01.Top = LabelRow1Top + 15
            WantIt01.Left = ButtonsColumn1Left + 46
            WantIt01.Refresh()

            SpareIt01.Top = LabelRow1Top + 15
            SpareIt01.Left = ButtonsColumn1Left + 31
            SpareIt01.Refresh()

            OwnIt02.Top = LabelRow1Top + 15
            OwnIt02.Left = ButtonsColumn2Left + 15
            OwnIt02.Refresh()

            WantIt02.Top = LabelRow1Top + 15
            WantIt02.Left = ButtonsColumn2Left + 46
            WantIt02.Refresh()

            SpareIt02.Top = LabelRow1Top + 15
            SpareIt02.Left = ButtonsColumn2Left + 31
            SpareIt02.Refresh()

            OwnIt03.Top = LabelRow1Top + 15
            OwnIt03.Left = ButtonsColumn3Left + 15
            OwnIt03.Refresh()

            WantIt03.Top = LabelRow1Top + 15
            WantIt03.Left = ButtonsColumn3Left + 46
            WantIt03.Refresh()

            SpareIt03.Top = LabelRow1Top + 15
            SpareIt03.Left = ButtonsColumn3Left + 31
            SpareIt03.Refresh()

            OwnIt04.Top = LabelRow1Top + 15
            OwnIt04.Left = ButtonsColumn4Left + 15
            OwnIt04.Refresh()

            WantIt04.Top = LabelRow1Top + 15
            WantIt04.Left = ButtonsColumn4Left + 46
            WantIt04.Refresh()

            SpareIt04.Top = LabelRow1Top + 15
            SpareIt04.Left = ButtonsColumn4Left + 31
            SpareIt04.Refresh()

            ' Row 2 tiles repeat the same three offsets from LabelRow2Top, and row 3 tiles below
            ' do the same from LabelRow3Top.
            OwnIt05.Top = LabelRow2Top + 15
            OwnIt05.Left = ButtonsColumn1Left + 15
            OwnIt05.Refresh()

            WantIt05.Top = LabelRow2Top + 15
            WantIt05.Left = ButtonsColumn1Left + 46
            WantIt05.Refresh()

            SpareIt05.Top = LabelRow2Top + 15
            SpareIt05.Left = ButtonsColumn1Left + 31
            SpareIt05.Refresh()

            OwnIt06.Top = LabelRow2Top + 15
            OwnIt06.Left = ButtonsColumn2Left + 15
            OwnIt06.Refresh()

            WantIt06.Top = LabelRow2Top + 15
            WantIt06.Left = ButtonsColumn2Left + 46
            WantIt06.Refresh()

            SpareIt06.Top = LabelRow2Top + 15
            SpareIt06.Left = ButtonsColumn2Left + 31
            SpareIt06.Refresh()

            OwnIt07.Top = LabelRow2Top + 15
            OwnIt07.Left = ButtonsColumn3Left + 15
            OwnIt07.Refresh()

            WantIt07.Top = LabelRow2Top + 15
            WantIt07.Left = ButtonsColumn3Left + 46
            WantIt07.Refresh()

            SpareIt07.Top = LabelRow2Top + 15
            SpareIt07.Left = ButtonsColumn3Left + 31
            SpareIt07.Refresh()

            OwnIt08.Top = LabelRow2Top + 15
            OwnIt08.Left = ButtonsColumn4Left + 15
            OwnIt08.Refresh()

            WantIt08.Top = LabelRow2Top + 15
            WantIt08.Left = ButtonsColumn4Left + 46
            WantIt08.Refresh()

            SpareIt08.Top = LabelRow2Top + 15
            SpareIt08.Left = ButtonsColumn4Left + 31
            SpareIt08.Refresh()

            OwnIt09.Top = LabelRow3Top + 15
            OwnIt09.Left = ButtonsColumn1Left + 15
            OwnIt09.Refresh()

            WantIt09.Top = LabelRow3Top + 15
            WantIt09.Left = ButtonsColumn1Left + 46
            WantIt09.Refresh()

            SpareIt09.Top = LabelRow3Top + 15
            SpareIt09.Left = ButtonsColumn1Left + 31
            SpareIt09.Refresh()

            OwnIt10.Top = LabelRow3Top + 15
            OwnIt10.Left = ButtonsColumn2Left + 15
            OwnIt10.Refresh()

            WantIt10.Top = LabelRow3Top + 15
            WantIt10.Left = ButtonsColumn2Left + 46
            WantIt10.Refresh()

            SpareIt10.Top = LabelRow3Top + 15
            SpareIt10.Left = ButtonsColumn2Left + 31
            SpareIt10.Refresh()

            OwnIt11.Top = LabelRow3Top + 15
            OwnIt11.Left = ButtonsColumn3Left + 15
            OwnIt11.Refresh()

            WantIt11.Top = LabelRow3Top + 15
            WantIt11.Left = ButtonsColumn3Left + 46
            WantIt11.Refresh()

            SpareIt11.Top = LabelRow3Top + 15
            SpareIt11.Left = ButtonsColumn3Left + 31
            SpareIt11.Refresh()

            OwnIt12.Top = LabelRow3Top + 15
            OwnIt12.Left = ButtonsColumn4Left + 15
            OwnIt12.Refresh()

            WantIt12.Top = LabelRow3Top + 15
            WantIt12.Left = ButtonsColumn4Left + 46
            WantIt12.Refresh()

            SpareIt12.Top = LabelRow3Top + 15
            SpareIt12.Left = ButtonsColumn4Left + 31
            SpareIt12.Refresh()

            ' Top is copied from WantIt, so this must run after the WantIt layout. PictureWidth / 2 is a
            ' Double, and converting to Integer rounds half to even. In Normal, 38 + (87.5 - 25) =
            ' 100.5 becomes 100. In Extra Large, 38 + (112.5 - 25) = 125.5 becomes 126.
            Update01.Top = WantIt01.Top
            Update01.Left = ButtonsColumn1Left + (PictureWidth / 2 - 25)
            Update01.Refresh()
            Update02.Top = WantIt02.Top
            Update02.Left = ButtonsColumn2Left + (PictureWidth / 2 - 25)
            Update02.Refresh()
            Update03.Top = WantIt03.Top
            Update03.Left = ButtonsColumn3Left + (PictureWidth / 2 - 25)
            Update03.Refresh()
            Update04.Top = WantIt04.Top
            Update04.Left = ButtonsColumn4Left + (PictureWidth / 2 - 25)
            Update04.Refresh()

            Update05.Top = WantIt05.Top
            Update05.Left = ButtonsColumn1Left + (PictureWidth / 2 - 25)
            Update05.Refresh()
            Update06.Top = WantIt06.Top
            Update06.Left = ButtonsColumn2Left + (PictureWidth / 2 - 25)
            Update06.Refresh()
            Update07.Top = WantIt07.Top
            Update07.Left = ButtonsColumn3Left + (PictureWidth / 2 - 25)
            Update07.Refresh()
            Update08.Top = WantIt08.Top
            Update08.Left = ButtonsColumn4Left + (PictureWidth / 2 - 25)
            Update08.Refresh()

            Update09.Top = WantIt09.Top
            Update09.Left = ButtonsColumn1Left + (PictureWidth / 2 - 25)
            Update09.Refresh()
            Update10.Top = WantIt10.Top
            Update10.Left = ButtonsColumn2Left + (PictureWidth / 2 - 25)
            Update10.Refresh()
            Update11.Top = WantIt11.Top
            Update11.Left = ButtonsColumn3Left + (PictureWidth / 2 - 25)
            Update11.Refresh()
            Update12.Top = WantIt12.Top
            Update12.Left = ButtonsColumn4Left + (PictureWidth / 2 - 25)
            Update12.Refresh()

            ' SubPic tops align with the picture row top. Their lefts come from the fixed SubPic
            ' columns of the preset rather than from the button columns.
            SubPic01.Top = Row1ImageTop
            SubPic02.Top = Row1ImageTop
            SubPic03.Top = Row1ImageTop
            SubPic04.Top = Row1ImageTop
            SubPic05.Top = Row2ImageTop
            SubPic06.Top = Row2ImageTop
            SubPic07.Top = Row2ImageTop
            SubPic08.Top = Row2ImageTop
            SubPic09.Top = Row3ImageTop
            SubPic10.Top = Row3ImageTop
            SubPic11.Top = Row3ImageTop
            SubPic12.Top = Row3ImageTop
            ' Normal column 2 puts SubPic02 at 404, which is 18 px inside the picture's right edge
            ' at 247 + 175 = 422.
            SubPic01.Left = SubPicColumn1Left
            SubPic02.Left = SubPicColumn2Left
            SubPic03.Left = SubPicColumn3Left
            SubPic04.Left = SubPicColumn4Left
            SubPic05.Left = SubPicColumn1Left
            SubPic06.Left = SubPicColumn2Left
            SubPic07.Left = SubPicColumn3Left
            SubPic08.Left = SubPicColumn4Left
            SubPic09.Left = SubPicColumn1Left
            SubPic10.Left = SubPicColumn2Left
            SubPic11.Left = SubPicColumn3Left
            SubPic12.Left = SubPicColumn4Left
            ' DescriptionRow1Top + 8 equals the label row. In Normal, 251 + 8 = 259, which is 13 px above the
            ' picture bottom at 272.
            ItemDesc01.Top = DescriptionRow1Top + 8
            ItemDesc01.Left = ButtonsColumn1Left
            ' ItemDesc width equals the picture width, so the caption spans exactly the tile. Its
            ' height is left unchanged.
            ItemDesc01.Width = PictureWidth
            ItemDesc01.Refresh()
            ItemDesc02.Top = DescriptionRow1Top + 8
            ItemDesc02.Left = ButtonsColumn2Left
            ItemDesc02.Width = PictureWidth
            ItemDesc02.Refresh()
            ItemDesc03.Top = DescriptionRow1Top + 8
            ItemDesc03.Left = ButtonsColumn3Left
            ItemDesc03.Width = PictureWidth
            ItemDesc03.Refresh()
            ItemDesc04.Top = DescriptionRow1Top + 8
            ItemDesc04.Left = ButtonsColumn4Left
            ItemDesc04.Width = PictureWidth
            ItemDesc04.Refresh()
            ItemDesc05.Top = DescriptionRow2Top + 8
            ItemDesc05.Left = ButtonsColumn1Left
            ItemDesc05.Width = PictureWidth
            ItemDesc05.Refresh()
            ItemDesc06.Top = DescriptionRow2Top + 8
            ItemDesc06.Left = ButtonsColumn2Left
            ItemDesc06.Width = PictureWidth
            ItemDesc06.Refresh()
            ItemDesc07.Top = DescriptionRow2Top + 8
            ItemDesc07.Left = ButtonsColumn3Left
            ItemDesc07.Width = PictureWidth
            ItemDesc07.Refresh()
            ItemDesc08.Top = DescriptionRow2Top + 8
            ItemDesc08.Left = ButtonsColumn4Left
            ItemDesc08.Width = PictureWidth
            ItemDesc08.Refresh()
            ' Row 3 follows the same rule: Normal gives 673 + 8 = 681, equal to LabelRow3Top.
            ItemDesc09.Top = DescriptionRow3Top + 8
            ItemDesc09.Left = ButtonsColumn1Left
            ItemDesc09.Width = PictureWidth
            ItemDesc09.Refresh()
            ItemDesc10.Top = DescriptionRow3Top + 8
            ItemDesc10.Left = ButtonsColumn2Left
            ItemDesc10.Width = PictureWidth
            ItemDesc10.Refresh()
            ItemDesc11.Top = DescriptionRow3Top + 8
            ItemDesc11.Left = ButtonsColumn3Left
            ItemDesc11.Width = PictureWidth
            ItemDesc11.Refresh()
            ItemDesc12.Top = DescriptionRow3Top + 8
            ItemDesc12.Left = ButtonsColumn4Left
            ItemDesc12.Width = PictureWidth
            ItemDesc12.Refresh()
            ' FullText boxes take exactly the picture's rectangle, since FullTextHeight and FullTextWidth equal PictureHeight and
            ' PictureWidth in every preset.
            FullText1.Height = FullTextHeight
            FullText1.Width = FullTextWidth
            FullText1.Top = Row1ImageTop
            FullText1.Left = ButtonsColumn1Left
            FullText1.Refresh()
            FullText2.Height = FullTextHeight
            FullText2.Width = FullTextWidth
            FullText2.Top = Row1ImageTop
            FullText2.Left = ButtonsColumn2Left
            FullText2.Refresh()
            FullText3.Height = FullTextHeight
            FullText3.Width = FullTextWidth
            FullText3.Top = Row1ImageTop
            FullText3.Left = ButtonsColumn3Left
            FullText3.Refresh()
            FullText4.Height = FullTextHeight
            FullText4.Width = FullTextWidth
            FullText4.Top = Row1ImageTop
            FullText4.Left = ButtonsColumn4Left
            FullText4.Refresh()
            FullText5.Height = FullTextHeight
            FullText5.Width = FullTextWidth
            FullText5.Top = Row2ImageTop
            FullText5.Left = ButtonsColumn1Left
            FullText5.Refresh()
            FullText6.Height = FullTextHeight
            FullText6.Width = FullTextWidth
            FullText6.Top = Row2ImageTop
            FullText6.Left = ButtonsColumn2Left
            FullText6.Refresh()
            FullText7.Height = FullTextHeight
            FullText7.Width = FullTextWidth
            FullText7.Top = Row2ImageTop
            FullText7.Left = ButtonsColumn3Left
            FullText7.Refresh()
            FullText8.Height = FullTextHeight
            FullText8.Width = FullTextWidth
            FullText8.Top = Row2ImageTop
            FullText8.Left = ButtonsColumn4Left
            FullText8.Refresh()
            FullText9.Height = FullTextHeight
            FullText9.Width = FullTextWidth
            FullText9.Top = Row3ImageTop
            FullText9.Left = ButtonsColumn1Left
            FullText9.Refresh()
            FullText10.Height = FullTextHeight
            FullText10.Width = FullTextWidth
            FullText10.Top = Row3ImageTop
            FullText10.Left = ButtonsColumn2Left
            FullText10.Refresh()
            FullText11.Height = FullTextHeight
            FullText11.Width = FullTextWidth
            FullText11.Top = Row3ImageTop
            FullText11.Left = ButtonsColumn3Left
            FullText11.Refresh()
            FullText12.Height = FullTextHeight
            FullText12.Width = FullTextWidth
            FullText12.Top = Row3ImageTop
            FullText12.Left = ButtonsColumn4Left
            FullText12.Refresh()

            ' BookPhoto tops use the same +15 as the check boxes. Normal row 1 gives 258 + 15 =
            ' 273, one pixel above CheckBox1 at 274, while rows 2 and 3 line up exactly.
            BookPhoto1.Top = BookPhotoRow1Top + 15
            BookPhoto1.Left = BookPhotoColumn1Left
            BookPhoto1.Refresh()
            BookPhoto2.Top = BookPhotoRow1Top + 15
            BookPhoto2.Left = BookPhotoColumn2Left
            BookPhoto2.Refresh()
            BookPhoto3.Top = BookPhotoRow1Top + 15
            BookPhoto3.Left = BookPhotoColumn3Left
            BookPhoto3.Refresh()
            BookPhoto4.Top = BookPhotoRow1Top + 15
            BookPhoto4.Left = BookPhotoColumn4Left
            BookPhoto4.Refresh()
            BookPhoto5.Top = BookPhotoRow2Top + 15
            BookPhoto5.Left = BookPhotoColumn1Left
            BookPhoto5.Refresh()
            BookPhoto6.Top = BookPhotoRow2Top + 15
            BookPhoto6.Left = BookPhotoColumn2Left
            BookPhoto6.Refresh()
            BookPhoto7.Top = BookPhotoRow2Top + 15
            BookPhoto7.Left = BookPhotoColumn3Left
            BookPhoto7.Refresh()
            BookPhoto8.Top = BookPhotoRow2Top + 15
            BookPhoto8.Left = BookPhotoColumn4Left
            BookPhoto8.Refresh()
            BookPhoto9.Top = BookPhotoRow3Top + 15
            BookPhoto9.Left = BookPhotoColumn1Left
            BookPhoto9.Refresh()
            BookPhoto10.Top = BookPhotoRow3Top + 15
            BookPhoto10.Left = BookPhotoColumn2Left
            BookPhoto10.Refresh()
            BookPhoto11.Top = BookPhotoRow3Top + 15
            BookPhoto11.Left = BookPhotoColumn3Left
            BookPhoto11.Refresh()
            BookPhoto12.Top = BookPhotoRow3Top + 15
            BookPhoto12.Left = BookPhotoColumn4Left
            BookPhoto12.Refresh()

            ' (Me.Width - Panel8.Width) / 2 is a Double converted to Integer with
            ' round-half-to-even. This centres Panel8 horizontally, and an odd difference moves it
            ' half a pixel either way.
            Panel8.Left = (Me.Width - Panel8.Width) / 2
            ' Panel1 keeps its current Top, spans the full form width, takes Panel8's height, and
            ' is sent behind every other control on the form.
            Panel1.Left = 0
            Panel1.Height = Panel8.Height
            Panel1.Width = Me.Width
            Panel1.SendToBack()

            ' Clearing the flag raises CheckedChanged immediately, before the lines below run. The
            ' nested call's NeedReg check therefore happens before WorkBox is defaulted and before
            ' the form is centred and brought to front.
            Rescale.Checked = False

            ' Comparing a String to Nothing with = treats Nothing as an empty string. This fills
            ' in "Catalog" when WorkBox is empty or holds only spaces.
            If Trim(WorkBox.Text) = Nothing Then
                WorkBox.Text = "Catalog"
            End If

            ' PlusOne is centred on the middle of PictureBox5, the first tile of row 2, then
            ' raised 128 px. The half-height division yields a Double rounded half to even: Normal
            ' gives 308 + 87.5 - 128 = 267.5, stored as 268, and Compact gives 222.5, stored as
            ' 222.
            PlusOne.Top = ((PictureBox5.Top + PictureBox5.Height / 2) - 128)
            MinusOne.Top = PlusOne.Top
            ' MinusOne goes to the left edge, and PlusOne 45 px in from the right edge at the same
            ' height. With a width of 906, PlusOne lands at 861, replacing the value the preset
            ' set earlier.
            MinusOne.Left = 0
            PlusOne.Left = Me.Width - 45
            ' DoEvents processes queued window messages, including paints from the moves above.
            ' Other event handlers of this application can run at this point, before the final
            ' Refresh.
            Application.DoEvents()
            Me.Refresh()

            ' Centring comes after the size change, so the window is centred on its new width and
            ' height. BringToFront then raises it in the stacking order.
            CenterToScreen()
            Me.BringToFront()

        End If
        ' This runs on every call, layout or not. Because of the nested call from clearing
        ' Rescale, a rescale with NeedReg = 100 reaches this block twice: once inside the nested
        ' call and once after it returns. The main form is minimized so Registration is left in front.
        If NeedReg = 100 Then
            ' Registration is shown and raised, then this form is minimized. When this block is
            ' reached twice, the same three steps simply repeat.
            Registration.Visible = True
            Registration.BringToFront()
            Me.WindowState = FormWindowState.Minimized
        End If

    End Sub
End Class
