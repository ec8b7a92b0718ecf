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
        Dim y01 As Integer = 0 ' Row 1 Image Top
        Dim y02 As Integer = 0 ' Row 2 Image Top
        Dim y03 As Integer = 0 ' Row 3 Image Top
        Dim y04 As Integer = 0 ' Buttons Column 1 Top Left
        Dim y05 As Integer = 0 ' Buttons Column 2 Top Left
        Dim y06 As Integer = 0 ' Buttons Column 3 Top Left
        Dim y07 As Integer = 0 ' Buttons Column 4 Top Left
        Dim y08 As Integer = 0 ' Label Row 1 Top
        Dim y09 As Integer = 0 ' Label Row 2 Top
        Dim y10 As Integer = 0 ' Label Row 3 Top
        Dim y11 As Integer = 0 ' Item Description Row 1 Top
        Dim y12 As Integer = 0 ' Item Description Row 2 Top
        Dim y13 As Integer = 0 ' Item Description Row 3 Top
        Dim y14 As Integer = 0 ' PictureBox Height
        Dim y15 As Integer = 0 ' PictureBox Width
        Dim y16 As Integer = 0 ' FullText Height
        Dim y17 As Integer = 0 ' FullText Width
        Dim y18 As Integer = 0 ' BookPhoto Left Column 1
        Dim y19 As Integer = 0 ' BookPhoto Left Column 2
        Dim y20 As Integer = 0 ' BookPhoto Left Column 3
        Dim y21 As Integer = 0 ' BookPhoto Left Column 4
        Dim y22 As Integer = 0 ' Form Height
        Dim y23 As Integer = 0 ' Form Width
        Dim y31 As Integer = 0 ' SubPic Left Column 1
        Dim y32 As Integer = 0 ' SubPic Left Column 2
        Dim y33 As Integer = 0 ' SubPic Left Column 3
        Dim y34 As Integer = 0 ' SubPic Left Column 4
        Dim y35 As Integer = 0 ' BookPhoto Top Row 1
        Dim y36 As Integer = 0 ' BookPhoto Top Row 2
        Dim y37 As Integer = 0 ' BookPhoto Top Row 3
        Dim ypl1 As Integer = 0
        Dim ypl2 As Integer = 0
        Dim ypl3 As Integer = 0
        Dim yph1 As Integer = 0
        ' Layout happens only while Rescale is checked. When it is unchecked, whether by the user
        ' or by this handler, only the NeedReg block below runs.
        If Rescale.Checked = True Then
            ' Each preset is an exact string match. If Cfg(5) matches none of the four, every
            ' position and size stays 0, and the form and all tiles are moved and sized to zero.
            If Cfg(5) = "Compact" Then
                ' From Normal to Large to Extra Large, each picture side grows by 25. The form
                ' grows by 75 in height (three rows) and by 100 in width (four columns).
                y22 = 682 ' Form Height
                y23 = 906 ' Form Width
                ' Row pitch is the picture height plus 36. In Compact, 97 + 145 + 36 = 278 and 278
                ' + 181 = 459.
                y01 = 97 ' Row 1 Image Top
                y02 = 278 ' Row 2 Image Top
                y03 = 459 ' Row 3 Image Top
                ' Column pitch is the picture width plus about 34. In Large, 38 + 200 + 34 = 272.
                y04 = 38 ' Buttons Column1
                y05 = 247 ' Buttons Column 2
                y06 = 455 ' Buttons Column 3
                y07 = 663 ' Buttons Column 4
                ' Each label row is the image top plus the picture height minus 13. Controls
                ' placed at label row + 15 land 2 px below the picture. In Compact, 229 + 15 =
                ' 244, while the picture bottom is 97 + 145 = 242.
                y08 = 229 ' Label Row 1
                y09 = 410 ' Label Row 2
                y10 = 591 ' Label Row 3
                y35 = 228 ' BookPhoto Row 1
                y36 = 410 ' BookPhoto Row 2
                y37 = 591 ' BookPhoto Row 3
                ' These are the label rows minus 8. ItemDesc adds the 8 back, so its top equals
                ' the label row.
                y11 = 221 ' Item Description Row 1
                y12 = 402 ' Item Description Row 2
                y13 = 583 ' Item Description Row 3
                y14 = 145 ' PictureBox Height
                y15 = 175 ' PictureBox Width
                y16 = 145 ' FullText Height
                y17 = 175 ' FullText Width
                ' These put each BookPhoto about 35 to 40 px in from the right edge of its
                ' picture.
                y18 = 177 ' BookPhoto Left Column 1
                y19 = 387 ' BookPhoto Left Column 2
                y20 = 595 ' BookPhoto Left Column 3
                y21 = 803 ' BookPhoto Left Column 4
                PlusOne.Left = 842 ' Plus Sign
                PlusOne.Refresh()
                ' Each SubPic Left is its picture's right edge minus 18, in every preset. In
                ' Compact, column 1 gives 38 + 175 - 18 = 195.
                y31 = 195 ' SubPic Left Column 1
                y32 = 404 ' SubPic Left Column 2
                y33 = 612 ' SubPic Left Column 3
                y34 = 820 ' SubPic Left Column 4
            End If
            If Cfg(5) = "Normal" Then
                y22 = 757 ' Form Height
                y23 = 906 ' Form Width
                y01 = 97 ' Row 1 Image Top
                y02 = 308 ' Row 2 Image Top
                y03 = 519 ' Row 3 Image Top
                y04 = 38 ' Buttons Column1
                y05 = 247 ' Buttons Column 2
                y06 = 455 ' Buttons Column 3
                y07 = 663 ' Buttons Column 4
                y08 = 259 ' Label Row 1
                y09 = 470 ' Label Row 2
                y10 = 681 ' Label Row 3
                y35 = 258 ' BookPhoto Row 1
                y36 = 470 ' BookPhoto Row 2
                y37 = 681 ' BookPhoto Row 3
                y11 = 251 ' Item Description Row 1
                y12 = 462 ' Item Description Row 2
                y13 = 673 ' Item Description Row 3
                y14 = 175 ' PictureBox Height
                y15 = 175 ' PictureBox Width
                y16 = 175 ' FullText Height
                y17 = 175 ' FullText Width
                y18 = 175 ' BookPhoto Left Column 1
                y19 = 382 ' BookPhoto Left Column 2
                y20 = 590 ' BookPhoto Left Column 3
                y21 = 798 ' BookPhoto Left Column 4
                PlusOne.Left = 842 ' Plus Sign
                PlusOne.Refresh()
                y31 = 195 ' SubPic Left Column 1
                y32 = 404 ' SubPic Left Column 2
                y33 = 612 ' SubPic Left Column 3
                y34 = 820 ' SubPic Left Column 4
            End If
            If Cfg(5) = "Large" Then
                y22 = 832 ' Form Height
                y23 = 1006 ' Form Width
                y01 = 97 ' Row 1 Image Top
                y02 = 333 ' Row 2 Image Top
                y03 = 569 ' Row 3 Image Top
                y04 = 38 ' Buttons Column1
                y05 = 272 ' Buttons Column 2
                y06 = 505 ' Buttons Column 3
                y07 = 738 ' Buttons Column 4
                y08 = 284 ' Label Row 1
                y09 = 520 ' Label Row 2
                y10 = 756 ' Label Row 3
                y35 = 283 ' BookPhoto Row 1
                y36 = 520 ' BookPhoto Row 2
                y37 = 756 ' BookPhoto Row 3
                y11 = 276 ' Item Description Row 1
                y12 = 512 ' Item Description Row 2
                y13 = 748 ' Item Description Row 3
                y14 = 200 ' PictureBox Height
                y15 = 200 ' PictureBox Width
                y16 = 200 ' FullText Height
                y17 = 200 ' FullText Width
                y18 = 202 ' BookPhoto Left Column 1
                y19 = 437 ' BookPhoto Left Column 2
                y20 = 670 ' BookPhoto Left Column 3
                y21 = 903 ' BookPhoto Left Column 4
                PlusOne.Left = 942 ' Plus Sign
                PlusOne.Refresh()
                y31 = 220 ' SubPic Left Column 1
                y32 = 454 ' SubPic Left Column 2
                y33 = 687 ' SubPic Left Column 3
                y34 = 920 ' SubPic Left Column 4
            End If
            If Cfg(5) = "Extra Large" Then
                y22 = 907 ' Form Height
                y23 = 1106 ' Form Width
                y01 = 97 ' Row 1 Image Top
                y02 = 358 ' Row 2 Image Top
                y03 = 619 ' Row 3 Image Top
                y04 = 38 ' Buttons Column1
                y05 = 297 ' Buttons Column 2
                y06 = 555 ' Buttons Column 3
                y07 = 813 ' Buttons Column 4
                y08 = 309 ' Label Row 1
                y09 = 570 ' Label Row 2
                y10 = 831 ' Label Row 3
                y35 = 308 ' BookPhoto Row 1
                y36 = 570 ' BookPhoto Row 2
                y37 = 831 ' BookPhoto Row 3
                y11 = 301 ' Item Description Row 1
                y12 = 562 ' Item Description Row 2
                y13 = 823 ' Item Description Row 3
                y14 = 225 ' PictureBox Height
                y15 = 225 ' PictureBox Width
                y16 = 225 ' FullText Height
                y17 = 225 ' FullText Width
                y18 = 226 ' BookPhoto Left Column 1
                y19 = 487 ' BookPhoto Left Column 2
                y20 = 745 ' BookPhoto Left Column 3
                y21 = 1003 ' BookPhoto Left Column 4
                PlusOne.Left = 1042  ' Plus Sign
                PlusOne.Refresh()
                y31 = 245 ' SubPic Left Column 1
                y32 = 504 ' SubPic Left Column 2
                y33 = 762 ' SubPic Left Column 3
                y34 = 1020 ' SubPic Left Column 4
            End If

            ' The form is sized first. Me.Width is read later for Panel8, Panel1 and PlusOne, so
            ' it must already hold the final width.
            Me.Height = y22
            Me.Width = y23

            ' The side strip starts 2 px right of the picture. It uses y17 (FullText width), not
            ' y15 (PictureBox width). The two are equal in every preset and must stay equal, or
            ' the strip drifts off the picture. In Normal, column 1 gives 38 + 175 + 2 = 215.
            Plus01.Left = y04 + y17 + 2
            Plus05.Left = y04 + y17 + 2
            Plus09.Left = y04 + y17 + 2
            Plus02.Left = y05 + y17 + 2
            Plus06.Left = y05 + y17 + 2
            Plus10.Left = y05 + y17 + 2
            Plus03.Left = y06 + y17 + 2
            Plus07.Left = y06 + y17 + 2
            Plus11.Left = y06 + y17 + 2
            Plus04.Left = y07 + y17 + 2
            Plus08.Left = y07 + y17 + 2
            Plus12.Left = y07 + y17 + 2

            Chart01.Left = y04 + y17 + 2
            Chart05.Left = y04 + y17 + 2
            Chart09.Left = y04 + y17 + 2
            Chart02.Left = y05 + y17 + 2
            Chart06.Left = y05 + y17 + 2
            Chart10.Left = y05 + y17 + 2
            Chart03.Left = y06 + y17 + 2
            Chart07.Left = y06 + y17 + 2
            Chart11.Left = y06 + y17 + 2
            Chart04.Left = y07 + y17 + 2
            Chart08.Left = y07 + y17 + 2
            Chart12.Left = y07 + y17 + 2

            ' Each ChartNN takes the same Left and Top as PlusNN, so the two share one spot.
            Chart01.Top = y01
            Chart02.Top = y01
            Chart03.Top = y01
            Chart04.Top = y01
            Chart05.Top = y02
            Chart06.Top = y02
            Chart07.Top = y02
            Chart08.Top = y02
            Chart09.Top = y03
            Chart10.Top = y03
            Chart11.Top = y03
            Chart12.Top = y03

            UPC01.Left = y04 + y17 + 2
            UPC05.Left = y04 + y17 + 2
            UPC09.Left = y04 + y17 + 2
            UPC02.Left = y05 + y17 + 2
            UPC06.Left = y05 + y17 + 2
            UPC10.Left = y05 + y17 + 2
            UPC03.Left = y06 + y17 + 2
            UPC07.Left = y06 + y17 + 2
            UPC11.Left = y06 + y17 + 2
            UPC04.Left = y07 + y17 + 2
            UPC08.Left = y07 + y17 + 2
            UPC12.Left = y07 + y17 + 2

            ' The strip controls stack down from the row top in 20 px steps: UPC at +40, UPC2 at
            ' +60, EBAY at +80, Mercari at +100, gg at +120. Even in Compact, +120 still starts
            ' inside the 145 px picture.
            UPC01.Top = y01 + 40
            UPC02.Top = y01 + 40
            UPC03.Top = y01 + 40
            UPC04.Top = y01 + 40
            UPC05.Top = y02 + 40
            UPC06.Top = y02 + 40
            UPC07.Top = y02 + 40
            UPC08.Top = y02 + 40
            UPC09.Top = y03 + 40
            UPC10.Top = y03 + 40
            UPC11.Top = y03 + 40
            UPC12.Top = y03 + 40

            UPC201.Left = y04 + y17 + 2
            UPC205.Left = y04 + y17 + 2
            UPC209.Left = y04 + y17 + 2
            UPC202.Left = y05 + y17 + 2
            UPC206.Left = y05 + y17 + 2
            UPC210.Left = y05 + y17 + 2
            UPC203.Left = y06 + y17 + 2
            UPC207.Left = y06 + y17 + 2
            UPC211.Left = y06 + y17 + 2
            UPC204.Left = y07 + y17 + 2
            UPC208.Left = y07 + y17 + 2
            UPC212.Left = y07 + y17 + 2

            UPC201.Top = y01 + 60
            UPC202.Top = y01 + 60
            UPC203.Top = y01 + 60
            UPC204.Top = y01 + 60
            UPC205.Top = y02 + 60
            UPC206.Top = y02 + 60
            UPC207.Top = y02 + 60
            UPC208.Top = y02 + 60
            UPC209.Top = y03 + 60
            UPC210.Top = y03 + 60
            UPC211.Top = y03 + 60
            UPC212.Top = y03 + 60

            EBAY01.Left = y04 + y17 + 2
            EBAY05.Left = y04 + y17 + 2
            EBAY09.Left = y04 + y17 + 2
            EBAY02.Left = y05 + y17 + 2
            EBAY06.Left = y05 + y17 + 2
            EBAY10.Left = y05 + y17 + 2
            EBAY03.Left = y06 + y17 + 2
            EBAY07.Left = y06 + y17 + 2
            EBAY11.Left = y06 + y17 + 2
            EBAY04.Left = y07 + y17 + 2
            EBAY08.Left = y07 + y17 + 2
            EBAY12.Left = y07 + y17 + 2

            EBAY01.Top = y01 + 80
            EBAY02.Top = y01 + 80
            EBAY03.Top = y01 + 80
            EBAY04.Top = y01 + 80
            EBAY05.Top = y02 + 80
            EBAY06.Top = y02 + 80
            EBAY07.Top = y02 + 80
            EBAY08.Top = y02 + 80
            EBAY09.Top = y03 + 80
            EBAY10.Top = y03 + 80
            EBAY11.Top = y03 + 80
            EBAY12.Top = y03 + 80

            Mercari01.Left = y04 + y17 + 2
            Mercari05.Left = y04 + y17 + 2
            Mercari09.Left = y04 + y17 + 2
            Mercari02.Left = y05 + y17 + 2
            Mercari06.Left = y05 + y17 + 2
            Mercari10.Left = y05 + y17 + 2
            Mercari03.Left = y06 + y17 + 2
            Mercari07.Left = y06 + y17 + 2
            Mercari11.Left = y06 + y17 + 2
            Mercari04.Left = y07 + y17 + 2
            Mercari08.Left = y07 + y17 + 2
            Mercari12.Left = y07 + y17 + 2

            Mercari01.Top = y01 + 100
            Mercari02.Top = y01 + 100
            Mercari03.Top = y01 + 100
            Mercari04.Top = y01 + 100
            Mercari05.Top = y02 + 100
            Mercari06.Top = y02 + 100
            Mercari07.Top = y02 + 100
            Mercari08.Top = y02 + 100
            Mercari09.Top = y03 + 100
            Mercari10.Top = y03 + 100
            Mercari11.Top = y03 + 100
            Mercari12.Top = y03 + 100

            gg01.Left = y04 + y17 + 2
            gg05.Left = y04 + y17 + 2
            gg09.Left = y04 + y17 + 2
            gg02.Left = y05 + y17 + 2
            gg06.Left = y05 + y17 + 2
            gg10.Left = y05 + y17 + 2
            gg03.Left = y06 + y17 + 2
            gg07.Left = y06 + y17 + 2
            gg11.Left = y06 + y17 + 2
            gg04.Left = y07 + y17 + 2
            gg08.Left = y07 + y17 + 2
            gg12.Left = y07 + y17 + 2

            gg01.Top = y01 + 120
            gg02.Top = y01 + 120
            gg03.Top = y01 + 120
            gg04.Top = y01 + 120
            gg05.Top = y02 + 120
            gg06.Top = y02 + 120
            gg07.Top = y02 + 120
            gg08.Top = y02 + 120
            gg09.Top = y03 + 120
            gg10.Top = y03 + 120
            gg11.Top = y03 + 120
            gg12.Top = y03 + 120

            ' Size all of the Pictures

            Plus01.Top = y01
            Plus02.Top = y01
            Plus03.Top = y01
            Plus04.Top = y01

            Plus05.Top = y02
            Plus06.Top = y02
            Plus07.Top = y02
            Plus08.Top = y02

            Plus09.Top = y03
            Plus10.Top = y03
            Plus11.Top = y03
            Plus12.Top = y03

            ' Pictures must be placed before the RichTextBoxes, because those read PictureBox1 and
            ' PictureBox3 back after this block.
            PictureBox1.Height = y14
            PictureBox1.Width = y15
            PictureBox1.Left = y04
            PictureBox1.Top = y01

            PictureBox1.Refresh()

            PictureBox2.Height = y14
            PictureBox2.Width = y15
            PictureBox2.Left = y05
            PictureBox2.Top = y01

            PictureBox2.Refresh()

            PictureBox3.Height = y14
            PictureBox3.Width = y15
            PictureBox3.Left = y06
            PictureBox3.Top = y01

            PictureBox3.Refresh()

            PictureBox4.Height = y14
            PictureBox4.Width = y15
            PictureBox4.Left = y07
            PictureBox4.Top = y01

            PictureBox4.Refresh()

            PictureBox5.Height = y14
            PictureBox5.Width = y15
            PictureBox5.Left = y04
            PictureBox5.Top = y02

            PictureBox5.Refresh()

            PictureBox6.Height = y14
            PictureBox6.Width = y15
            PictureBox6.Left = y05
            PictureBox6.Top = y02
            PictureBox6.Refresh()

            PictureBox7.Height = y14
            PictureBox7.Width = y15
            PictureBox7.Left = y06
            PictureBox7.Top = y02

            PictureBox7.Refresh()

            PictureBox8.Height = y14
            PictureBox8.Width = y15
            PictureBox8.Left = y07
            PictureBox8.Top = y02

            PictureBox8.Refresh()

            PictureBox9.Height = y14
            PictureBox9.Width = y15
            PictureBox9.Left = y04
            PictureBox9.Top = y03

            PictureBox9.Refresh()

            PictureBox10.Height = y14
            PictureBox10.Width = y15
            PictureBox10.Left = y05
            PictureBox10.Top = y03

            PictureBox10.Refresh()

            PictureBox11.Height = y14
            PictureBox11.Width = y15
            PictureBox11.Left = y06
            PictureBox11.Top = y03

            PictureBox11.Refresh()

            PictureBox12.Height = y14
            PictureBox12.Width = y15
            PictureBox12.Left = y07
            PictureBox12.Top = y03

            PictureBox12.Refresh()
            ' RichTextBox geometry comes from the pictures just set. Width spans two column
            ' pitches, and height is the picture height plus 1. In Normal, width is 455 - 38 = 417
            ' and height is 176.
            ypl1 = PictureBox1.Width
            ypl2 = PictureBox1.Left
            ypl3 = PictureBox3.Left
            yph1 = PictureBox1.Height + 1
            ' Boxes 1, 2, 5, 6, 9 and 10 start at the right edge of the column 1 or column 2
            ' picture. In Normal, RichTextBox1 runs from 38 + 175 = 213 to 630.
            RichTextBox1.Left = y04 + ypl1
            RichTextBox1.Top = y01
            RichTextBox1.Height = yph1
            RichTextBox1.Width = ypl3 - ypl2
            ' Every box is hidden after layout. BringToFront keeps a box above the tile controls
            ' once it is shown.
            RichTextBox1.Visible = False
            RichTextBox1.BringToFront()
            RichTextBox1.Refresh()

            RichTextBox2.Left = y05 + ypl1
            RichTextBox2.Top = y01
            RichTextBox2.Height = yph1
            RichTextBox2.Width = ypl3 - ypl2
            RichTextBox2.Visible = False
            RichTextBox2.BringToFront()
            RichTextBox2.Refresh()


            ' Boxes 3, 4, 7, 8, 11 and 12 start at the left edge of column 1 or column 2 instead
            ' of beside the picture.
            RichTextBox3.Left = y04
            RichTextBox3.Top = y01
            RichTextBox3.Height = yph1
            RichTextBox3.Width = ypl3 - ypl2
            RichTextBox3.Visible = False
            RichTextBox3.BringToFront()
            RichTextBox3.Refresh()

            RichTextBox4.Left = y05
            RichTextBox4.Top = y01
            RichTextBox4.Height = yph1
            RichTextBox4.Width = ypl3 - ypl2
            RichTextBox4.Visible = False
            RichTextBox4.BringToFront()
            RichTextBox4.Refresh()

            RichTextBox5.Left = y04 + ypl1
            RichTextBox5.Top = y02
            RichTextBox5.Height = yph1
            RichTextBox5.Width = ypl3 - ypl2
            RichTextBox5.Visible = False
            RichTextBox5.BringToFront()
            RichTextBox5.Refresh()

            RichTextBox6.Left = y05 + ypl1
            RichTextBox6.Top = y02
            RichTextBox6.Height = yph1
            RichTextBox6.Width = ypl3 - ypl2
            RichTextBox6.Visible = False
            RichTextBox6.BringToFront()
            RichTextBox6.Refresh()

            RichTextBox7.Left = y04
            RichTextBox7.Top = y02
            RichTextBox7.Height = yph1
            RichTextBox7.Width = ypl3 - ypl2
            RichTextBox7.Visible = False
            RichTextBox7.BringToFront()
            RichTextBox7.Refresh()

            RichTextBox8.Left = y05
            RichTextBox8.Top = y02
            RichTextBox8.Height = yph1
            RichTextBox8.Width = ypl3 - ypl2
            RichTextBox8.Visible = False
            RichTextBox8.BringToFront()
            RichTextBox8.Refresh()


            RichTextBox9.Left = y04 + ypl1
            RichTextBox9.Top = y03
            RichTextBox9.Height = yph1
            RichTextBox9.Width = ypl3 - ypl2
            RichTextBox9.Visible = False
            RichTextBox9.BringToFront()
            RichTextBox9.Refresh()

            RichTextBox10.Left = y05 + ypl1
            RichTextBox10.Top = y03
            RichTextBox10.Height = yph1
            RichTextBox10.Width = ypl3 - ypl2
            RichTextBox10.Visible = False
            RichTextBox10.BringToFront()
            RichTextBox10.Refresh()

            RichTextBox11.Left = y04
            RichTextBox11.Top = y03
            RichTextBox11.Height = yph1
            RichTextBox11.Width = ypl3 - ypl2
            RichTextBox11.Visible = False
            RichTextBox11.BringToFront()
            RichTextBox11.Refresh()

            RichTextBox12.Left = y05
            RichTextBox12.Top = y03
            RichTextBox12.Height = yph1
            RichTextBox12.Width = ypl3 - ypl2
            RichTextBox12.Visible = False
            RichTextBox12.BringToFront()
            RichTextBox12.Refresh()

            ' Checkboxes share the 2 px-below-picture line and align with the column's left edge.
            CheckBox1.Top = y08 + 15
            CheckBox1.Left = y04
            CheckBox1.Refresh()
            CheckBox2.Top = y08 + 15
            CheckBox2.Left = y05
            CheckBox2.Refresh()
            CheckBox3.Top = y08 + 15
            CheckBox3.Left = y06
            CheckBox3.Refresh()
            CheckBox4.Top = y08 + 15
            CheckBox4.Left = y07
            CheckBox4.Refresh()
            CheckBox5.Top = y09 + 15
            CheckBox5.Left = y04
            CheckBox5.Refresh()
            CheckBox6.Top = y09 + 15
            CheckBox6.Left = y05
            CheckBox6.Refresh()
            CheckBox7.Top = y09 + 15
            CheckBox7.Left = y06
            CheckBox7.Refresh()
            CheckBox8.Top = y09 + 15
            CheckBox8.Left = y07
            CheckBox8.Refresh()
            CheckBox9.Top = y10 + 15
            CheckBox9.Left = y04
            CheckBox9.Refresh()
            CheckBox10.Top = y10 + 15
            CheckBox10.Left = y05
            CheckBox10.Refresh()
            CheckBox11.Top = y10 + 15
            CheckBox11.Left = y06
            CheckBox11.Refresh()
            CheckBox12.Top = y10 + 15
            CheckBox12.Left = y07
            CheckBox12.Refresh()
            ' Left to right on the same line sit OwnIt at +15, SpareIt at +31 and WantIt at +46
            ' from the column edge.
            OwnIt01.Top = y08 + 15
            OwnIt01.Left = y04 + 15
            OwnIt01.Refresh()

            WantIt01.Top = y08 + 15
            WantIt01.Left = y04 + 46
            WantIt01.Refresh()

            SpareIt01.Top = y08 + 15
            SpareIt01.Left = y04 + 31
            SpareIt01.Refresh()

            OwnIt02.Top = y08 + 15
            OwnIt02.Left = y05 + 15
            OwnIt02.Refresh()

            WantIt02.Top = y08 + 15
            WantIt02.Left = y05 + 46
            WantIt02.Refresh()

            SpareIt02.Top = y08 + 15
            SpareIt02.Left = y05 + 31
            SpareIt02.Refresh()

            OwnIt03.Top = y08 + 15
            OwnIt03.Left = y06 + 15
            OwnIt03.Refresh()

            WantIt03.Top = y08 + 15
            WantIt03.Left = y06 + 46
            WantIt03.Refresh()

            SpareIt03.Top = y08 + 15
            SpareIt03.Left = y06 + 31
            SpareIt03.Refresh()

            OwnIt04.Top = y08 + 15
            OwnIt04.Left = y07 + 15
            OwnIt04.Refresh()

            WantIt04.Top = y08 + 15
            WantIt04.Left = y07 + 46
            WantIt04.Refresh()

            SpareIt04.Top = y08 + 15
            SpareIt04.Left = y07 + 31
            SpareIt04.Refresh()

            OwnIt05.Top = y09 + 15
            OwnIt05.Left = y04 + 15
            OwnIt05.Refresh()

            WantIt05.Top = y09 + 15
            WantIt05.Left = y04 + 46
            WantIt05.Refresh()

            SpareIt05.Top = y09 + 15
            SpareIt05.Left = y04 + 31
            SpareIt05.Refresh()

            OwnIt06.Top = y09 + 15
            OwnIt06.Left = y05 + 15
            OwnIt06.Refresh()

            WantIt06.Top = y09 + 15
            WantIt06.Left = y05 + 46
            WantIt06.Refresh()

            SpareIt06.Top = y09 + 15
            SpareIt06.Left = y05 + 31
            SpareIt06.Refresh()

            OwnIt07.Top = y09 + 15
            OwnIt07.Left = y06 + 15
            OwnIt07.Refresh()

            WantIt07.Top = y09 + 15
            WantIt07.Left = y06 + 46
            WantIt07.Refresh()

            SpareIt07.Top = y09 + 15
            SpareIt07.Left = y06 + 31
            SpareIt07.Refresh()

            OwnIt08.Top = y09 + 15
            OwnIt08.Left = y07 + 15
            OwnIt08.Refresh()

            WantIt08.Top = y09 + 15
            WantIt08.Left = y07 + 46
            WantIt08.Refresh()

            SpareIt08.Top = y09 + 15
            SpareIt08.Left = y07 + 31
            SpareIt08.Refresh()

            OwnIt09.Top = y10 + 15
            OwnIt09.Left = y04 + 15
            OwnIt09.Refresh()

            WantIt09.Top = y10 + 15
            WantIt09.Left = y04 + 46
            WantIt09.Refresh()

            SpareIt09.Top = y10 + 15
            SpareIt09.Left = y04 + 31
            SpareIt09.Refresh()

            OwnIt10.Top = y10 + 15
            OwnIt10.Left = y05 + 15
            OwnIt10.Refresh()

            WantIt10.Top = y10 + 15
            WantIt10.Left = y05 + 46
            WantIt10.Refresh()

            SpareIt10.Top = y10 + 15
            SpareIt10.Left = y05 + 31
            SpareIt10.Refresh()

            OwnIt11.Top = y10 + 15
            OwnIt11.Left = y06 + 15
            OwnIt11.Refresh()

            WantIt11.Top = y10 + 15
            WantIt11.Left = y06 + 46
            WantIt11.Refresh()

            SpareIt11.Top = y10 + 15
            SpareIt11.Left = y06 + 31
            SpareIt11.Refresh()

            OwnIt12.Top = y10 + 15
            OwnIt12.Left = y07 + 15
            OwnIt12.Refresh()

            WantIt12.Top = y10 + 15
            WantIt12.Left = y07 + 46
            WantIt12.Refresh()

            SpareIt12.Top = y10 + 15
            SpareIt12.Left = y07 + 31
            SpareIt12.Refresh()

            ' Top is copied from WantIt, so this must run after the WantIt layout. y15 / 2 is a
            ' Double, and converting to Integer rounds half to even. In Normal, 38 + (87.5 - 25) =
            ' 100.5 becomes 100. In Extra Large, 38 + (112.5 - 25) = 125.5 becomes 126.
            Update01.Top = WantIt01.Top
            Update01.Left = y04 + (y15 / 2 - 25)
            Update01.Refresh()
            Update02.Top = WantIt02.Top
            Update02.Left = y05 + (y15 / 2 - 25)
            Update02.Refresh()
            Update03.Top = WantIt03.Top
            Update03.Left = y06 + (y15 / 2 - 25)
            Update03.Refresh()
            Update04.Top = WantIt04.Top
            Update04.Left = y07 + (y15 / 2 - 25)
            Update04.Refresh()

            Update05.Top = WantIt05.Top
            Update05.Left = y04 + (y15 / 2 - 25)
            Update05.Refresh()
            Update06.Top = WantIt06.Top
            Update06.Left = y05 + (y15 / 2 - 25)
            Update06.Refresh()
            Update07.Top = WantIt07.Top
            Update07.Left = y06 + (y15 / 2 - 25)
            Update07.Refresh()
            Update08.Top = WantIt08.Top
            Update08.Left = y07 + (y15 / 2 - 25)
            Update08.Refresh()

            Update09.Top = WantIt09.Top
            Update09.Left = y04 + (y15 / 2 - 25)
            Update09.Refresh()
            Update10.Top = WantIt10.Top
            Update10.Left = y05 + (y15 / 2 - 25)
            Update10.Refresh()
            Update11.Top = WantIt11.Top
            Update11.Left = y06 + (y15 / 2 - 25)
            Update11.Refresh()
            Update12.Top = WantIt12.Top
            Update12.Left = y07 + (y15 / 2 - 25)
            Update12.Refresh()

            ' SubPic sits at the row top, over the picture's top-right corner, 18 px in from its
            ' right edge.
            SubPic01.Top = y01
            SubPic02.Top = y01
            SubPic03.Top = y01
            SubPic04.Top = y01
            SubPic05.Top = y02
            SubPic06.Top = y02
            SubPic07.Top = y02
            SubPic08.Top = y02
            SubPic09.Top = y03
            SubPic10.Top = y03
            SubPic11.Top = y03
            SubPic12.Top = y03
            SubPic01.Left = y31
            SubPic02.Left = y32
            SubPic03.Left = y33
            SubPic04.Left = y34
            SubPic05.Left = y31
            SubPic06.Left = y32
            SubPic07.Left = y33
            SubPic08.Left = y34
            SubPic09.Left = y31
            SubPic10.Left = y32
            SubPic11.Left = y33
            SubPic12.Left = y34
            ' y11 + 8 equals the label row. In Normal, 251 + 8 = 259, which is 13 px above the
            ' picture bottom at 272.
            ItemDesc01.Top = y11 + 8
            ItemDesc01.Left = y04
            ItemDesc01.Width = y15
            ItemDesc01.Refresh()
            ItemDesc02.Top = y11 + 8
            ItemDesc02.Left = y05
            ItemDesc02.Width = y15
            ItemDesc02.Refresh()
            ItemDesc03.Top = y11 + 8
            ItemDesc03.Left = y06
            ItemDesc03.Width = y15
            ItemDesc03.Refresh()
            ItemDesc04.Top = y11 + 8
            ItemDesc04.Left = y07
            ItemDesc04.Width = y15
            ItemDesc04.Refresh()
            ItemDesc05.Top = y12 + 8
            ItemDesc05.Left = y04
            ItemDesc05.Width = y15
            ItemDesc05.Refresh()
            ItemDesc06.Top = y12 + 8
            ItemDesc06.Left = y05
            ItemDesc06.Width = y15
            ItemDesc06.Refresh()
            ItemDesc07.Top = y12 + 8
            ItemDesc07.Left = y06
            ItemDesc07.Width = y15
            ItemDesc07.Refresh()
            ItemDesc08.Top = y12 + 8
            ItemDesc08.Left = y07
            ItemDesc08.Width = y15
            ItemDesc08.Refresh()
            ItemDesc09.Top = y13 + 8
            ItemDesc09.Left = y04
            ItemDesc09.Width = y15
            ItemDesc09.Refresh()
            ItemDesc10.Top = y13 + 8
            ItemDesc10.Left = y05
            ItemDesc10.Width = y15
            ItemDesc10.Refresh()
            ItemDesc11.Top = y13 + 8
            ItemDesc11.Left = y06
            ItemDesc11.Width = y15
            ItemDesc11.Refresh()
            ItemDesc12.Top = y13 + 8
            ItemDesc12.Left = y07
            ItemDesc12.Width = y15
            ItemDesc12.Refresh()
            ' FullText boxes take exactly the picture's rectangle, since y16 and y17 equal y14 and
            ' y15 in every preset.
            FullText1.Height = y16
            FullText1.Width = y17
            FullText1.Top = y01
            FullText1.Left = y04
            FullText1.Refresh()
            FullText2.Height = y16
            FullText2.Width = y17
            FullText2.Top = y01
            FullText2.Left = y05
            FullText2.Refresh()
            FullText3.Height = y16
            FullText3.Width = y17
            FullText3.Top = y01
            FullText3.Left = y06
            FullText3.Refresh()
            FullText4.Height = y16
            FullText4.Width = y17
            FullText4.Top = y01
            FullText4.Left = y07
            FullText4.Refresh()
            FullText5.Height = y16
            FullText5.Width = y17
            FullText5.Top = y02
            FullText5.Left = y04
            FullText5.Refresh()
            FullText6.Height = y16
            FullText6.Width = y17
            FullText6.Top = y02
            FullText6.Left = y05
            FullText6.Refresh()
            FullText7.Height = y16
            FullText7.Width = y17
            FullText7.Top = y02
            FullText7.Left = y06
            FullText7.Refresh()
            FullText8.Height = y16
            FullText8.Width = y17
            FullText8.Top = y02
            FullText8.Left = y07
            FullText8.Refresh()
            FullText9.Height = y16
            FullText9.Width = y17
            FullText9.Top = y03
            FullText9.Left = y04
            FullText9.Refresh()
            FullText10.Height = y16
            FullText10.Width = y17
            FullText10.Top = y03
            FullText10.Left = y05
            FullText10.Refresh()
            FullText11.Height = y16
            FullText11.Width = y17
            FullText11.Top = y03
            FullText11.Left = y06
            FullText11.Refresh()
            FullText12.Height = y16
            FullText12.Width = y17
            FullText12.Top = y03
            FullText12.Left = y07
            FullText12.Refresh()

            ' BookPhoto rows are the label rows, except row 1, which is 1 less. So BookPhoto sits
            ' on the checkbox line or 1 px above it.
            BookPhoto1.Top = y35 + 15
            BookPhoto1.Left = y18
            BookPhoto1.Refresh()
            BookPhoto2.Top = y35 + 15
            BookPhoto2.Left = y19
            BookPhoto2.Refresh()
            BookPhoto3.Top = y35 + 15
            BookPhoto3.Left = y20
            BookPhoto3.Refresh()
            BookPhoto4.Top = y35 + 15
            BookPhoto4.Left = y21
            BookPhoto4.Refresh()
            BookPhoto5.Top = y36 + 15
            BookPhoto5.Left = y18
            BookPhoto5.Refresh()
            BookPhoto6.Top = y36 + 15
            BookPhoto6.Left = y19
            BookPhoto6.Refresh()
            BookPhoto7.Top = y36 + 15
            BookPhoto7.Left = y20
            BookPhoto7.Refresh()
            BookPhoto8.Top = y36 + 15
            BookPhoto8.Left = y21
            BookPhoto8.Refresh()
            BookPhoto9.Top = y37 + 15
            BookPhoto9.Left = y18
            BookPhoto9.Refresh()
            BookPhoto10.Top = y37 + 15
            BookPhoto10.Left = y19
            BookPhoto10.Refresh()
            BookPhoto11.Top = y37 + 15
            BookPhoto11.Left = y20
            BookPhoto11.Refresh()
            BookPhoto12.Top = y37 + 15
            BookPhoto12.Left = y21
            BookPhoto12.Refresh()

            ' Panel8 is centred across the form. The Double result rounds half to even when stored
            ' in Left.
            Panel8.Left = (Me.Width - Panel8.Width) / 2
            ' Panel1 spans the full form width at Panel8's height and is sent behind the other
            ' controls.
            Panel1.Left = 0
            Panel1.Height = Panel8.Height
            Panel1.Width = Me.Width
            Panel1.SendToBack()

            ' Clearing the trigger re-enters this handler synchronously, with Checked False,
            ' before the lines below run.
            Rescale.Checked = False

            ' Trim returns an empty string for blank or whitespace-only text. In VB that compares
            ' equal to Nothing, so such text is replaced.
            If Trim(WorkBox.Text) = Nothing Then
                WorkBox.Text = "Catalog"
            End If

            ' PlusOne is centred on the row 2 picture's middle, minus 128. In Compact, 278 + 72.5
            ' - 128 = 222.5, which rounds to 222. In Normal the result is 267.5, which rounds to
            ' 268.
            PlusOne.Top = ((PictureBox5.Top + PictureBox5.Height / 2) - 128)
            MinusOne.Top = PlusOne.Top
            MinusOne.Left = 0
            ' This pins PlusOne 45 px in from the form's right edge, for example 906 - 45 = 861 in
            ' Normal and Compact. MinusOne mirrors it at Left 0 and the same Top.
            PlusOne.Left = Me.Width - 45
            ' DoEvents processes queued messages, including other event handlers, before the
            ' forced repaint.
            Application.DoEvents()
            Me.Refresh()

            ' Centring comes after all sizing, so the window is centred on its final dimensions.
            CenterToScreen()
            Me.BringToFront()

        End If
        ' This runs on every call, layout or not. Because of the nested call from clearing
        ' Rescale, a rescale with NeedReg = 100 reaches this block twice: once inside the nested
        ' call and once after it returns. The main form is minimized so Registration is left in front.
        If NeedReg = 100 Then
            Registration.Visible = True
            Registration.BringToFront()
            Me.WindowState = FormWindowState.Minimized
        End If

    End Sub
End Class
