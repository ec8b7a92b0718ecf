' Drives the tile grid: hovering a picture hides the slot's description box and shows a formatted
' card built from that slot's entries in the HC, HM, HG, HN, HX, HV and HD arrays, and leaving the
' picture restores the box. Pictures 1 to 10 share one hover handler that stores the slot number
' in PassVar02 and checks DescClick, whose CheckedChanged handler builds the card, while slots 11
' and 12 build theirs in their own handlers. Picture clicks use the same pattern with PhotoClick,
' whose handler writes Pass.txt and hands over to Form4. PassVar02 and LineIn are fields shared
' across handlers, and each trigger's handler reads PassVar02 as soon as it is raised. The
' remaining handlers toggle the slot checkboxes, copy catalog IDs, position the captions and route
' label and update clicks to other handlers.
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each RichTextBoxN is the hover card for slot N and sits in place of ItemDescNN.
    ''' DescClick_CheckedChanged finds a card by the unpadded name "RichTextBox" &amp; N, so
    ''' renaming one breaks the lookup for that slot.
    ''' </summary>
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox5 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox6 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox7 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox8 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox9 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox10 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox11 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox12 As System.Windows.Forms.RichTextBox

    Private Sub PictureBox11_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox11.MouseHover
        ' Comparing a string with Nothing in Visual Basic treats Nothing as the empty string, so a
        ' blank description and an unset one both leave here without showing a card.
        If ItemDesc11.Text = Nothing Then Exit Sub
        ' While the label reads "Manufacturer" the card swaps the two fields. The swap is made on
        ' copies, so HC(11) and HM(11) keep their values from one hover to the next.
        Dim CardC As String = HC(11), CardM As String = HM(11)
        ' LineIn serves only as swap space here. For example, with HC(11) = "AB", HM(11) = "CD"
        ' and the label reading Manufacturer, the card heads with "CD" in red and shows "AB" in
        ' blue below it.
        If Label1.Text = "Manufacturer" Then
            LineIn = CardC
            CardC = CardM
            CardM = LineIn
        End If
        ' The description box is hidden before the card is shown so the two never overlap, and the
        ' MouseLeave handler reverses both steps.
        ItemDesc11.Visible = False
        RichTextBox11.Visible = True
        ' Clearing the text puts the caret at the start. Each later SelectedText assignment
        ' inserts at the caret and moves it past the new text, so the runs appear in the order
        ' written and each takes the font and color set just before it.
        RichTextBox11.Text = Nothing
        RichTextBox11.SelectionFont = New Drawing.Font("Arial", 10, FontStyle.Bold)
        RichTextBox11.SelectionColor = Color.Red
        RichTextBox11.SelectedText = CardC & CR
        ' Len returns 0 for Nothing, so an unset value skips this block, and a one-character value
        ' is skipped as well.
        If Len(CardM) > 1 Then
            ' The second length test catches a value such as "- ", which passes the first test
            ' with two characters but is empty after the replace.
            CardM = CardM.Replace("- ", "")
            If Len(CardM) > 1 Then
                RichTextBox11.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Bold)
                RichTextBox11.SelectionColor = Color.Blue
                RichTextBox11.SelectedText = CardM & CR
            End If
        End If
        RichTextBox11.SelectedText = CR
        ' The gray line and its trailing blank line appear only for values longer than one
        ' character, which is the same threshold used for the second field.
        If Len(HG(11)) > 1 Then
            RichTextBox11.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Bold)
            RichTextBox11.SelectionColor = Color.Gray
            RichTextBox11.SelectedText = HG(11) & CR
            RichTextBox11.SelectedText = CR
        End If
        RichTextBox11.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Regular)
        RichTextBox11.SelectionColor = Color.Black
        ' The bullet is switched on only around HN, so that single paragraph is bulleted.
        ' Switching it off before the next insert keeps the following lines plain.
        RichTextBox11.SelectionBullet = True
        RichTextBox11.SelectedText = Me.HN(11) & vbCr
        RichTextBox11.SelectionBullet = False
        ' HX and HD use a Nothing test rather than a length test, so any non-empty value is shown,
        ' even a single character.
        If HX(11) <> Nothing Then
            RichTextBox11.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Regular)
            RichTextBox11.SelectionColor = Color.Black
            RichTextBox11.SelectedText = HX(11) & vbCr
        End If
        RichTextBox11.SelectedText = CR
        ' HV is always written, even when empty, and has no trailing break. HD, when present,
        ' starts on its own line because of the CR inserted just before it.
        RichTextBox11.SelectedText = HV(11)
        If HD(11) <> Nothing Then
            RichTextBox11.SelectedText = CR
            RichTextBox11.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Italic)
            RichTextBox11.SelectionColor = Color.DodgerBlue
            RichTextBox11.SelectedText = HD(11)
        End If
    End Sub

    ''' <summary>
    ''' Builds slot 12's card with the same steps and rules as the slot 11 handler, indexed by 12.
    ''' DescClick_CheckedChanged repeats the same layout, so a change to the card has to be made in
    ''' all three places.
    ''' </summary>
    Private Sub PictureBox12_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox12.MouseHover
        If ItemDesc12.Text = Nothing Then Exit Sub
        Dim CardC As String = HC(12), CardM As String = HM(12)
        If Label1.Text = "Manufacturer" Then
            LineIn = CardC
            CardC = CardM
            CardM = LineIn
        End If
        ItemDesc12.Visible = False
        RichTextBox12.Visible = True
        RichTextBox12.Text = Nothing
        RichTextBox12.SelectionFont = New Drawing.Font("Arial", 10, FontStyle.Bold)
        RichTextBox12.SelectionColor = Color.Red
        RichTextBox12.SelectedText = CardC & CR
        If Len(CardM) > 1 Then
            CardM = CardM.Replace("- ", "")
            If Len(CardM) > 1 Then
                RichTextBox12.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Bold)
                RichTextBox12.SelectionColor = Color.Blue
                RichTextBox12.SelectedText = CardM & CR
            End If
        End If
        RichTextBox12.SelectedText = CR
        If Len(HG(12)) > 1 Then
            RichTextBox12.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Bold)
            RichTextBox12.SelectionColor = Color.Gray
            RichTextBox12.SelectedText = HG(12) & CR
            RichTextBox12.SelectedText = CR
        End If
        RichTextBox12.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Regular)
        RichTextBox12.SelectionColor = Color.Black
        RichTextBox12.SelectionBullet = True
        RichTextBox12.SelectedText = HN(12) & vbCr
        RichTextBox12.SelectionBullet = False
        If HX(12) <> Nothing Then
            RichTextBox12.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Regular)
            RichTextBox12.SelectionColor = Color.Black
            RichTextBox12.SelectedText = HX(12) & vbCr
        End If
        RichTextBox12.SelectedText = CR
        RichTextBox12.SelectedText = HV(12)
        If HD(12) <> Nothing Then
            RichTextBox12.SelectedText = CR
            RichTextBox12.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Italic)
            RichTextBox12.SelectionColor = Color.DodgerBlue
            RichTextBox12.SelectedText = HD(12)
        End If
    End Sub


    ''' <summary>
    ''' Hides the slot's card and brings back its description box only when that box has text, so an
    ''' empty slot stays blank rather than showing an empty box.
    ''' </summary>
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        RichTextBox1.Visible = False
        If ItemDesc01.Text <> Nothing Then ItemDesc01.Visible = True
    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        RichTextBox2.Visible = False
        If ItemDesc02.Text <> Nothing Then ItemDesc02.Visible = True
    End Sub

    Private Sub PictureBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        RichTextBox3.Visible = False
        If ItemDesc03.Text <> Nothing Then ItemDesc03.Visible = True
    End Sub

    Private Sub PictureBox4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseLeave
        RichTextBox4.Visible = False
        If ItemDesc04.Text <> Nothing Then ItemDesc04.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        RichTextBox5.Visible = False
        If ItemDesc05.Text <> Nothing Then ItemDesc05.Visible = True
    End Sub

    Private Sub PictureBox6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox6.MouseLeave
        RichTextBox6.Visible = False
        If ItemDesc06.Text <> Nothing Then ItemDesc06.Visible = True
    End Sub

    Private Sub PictureBox7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox7.MouseLeave
        RichTextBox7.Visible = False
        If ItemDesc07.Text <> Nothing Then ItemDesc07.Visible = True
    End Sub

    Private Sub PictureBox8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox8.MouseLeave
        RichTextBox8.Visible = False
        If ItemDesc08.Text <> Nothing Then ItemDesc08.Visible = True
    End Sub

    Private Sub PictureBox9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox9.MouseLeave
        RichTextBox9.Visible = False
        If ItemDesc09.Text <> Nothing Then ItemDesc09.Visible = True
    End Sub

    Private Sub PictureBox10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox10.MouseLeave
        RichTextBox10.Visible = False
        If ItemDesc10.Text <> Nothing Then ItemDesc10.Visible = True
    End Sub

    Private Sub PictureBox11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox11.MouseLeave
        RichTextBox11.Visible = False
        If ItemDesc11.Text <> Nothing Then ItemDesc11.Visible = True
    End Sub

    Private Sub PictureBox12_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox12.MouseLeave
        RichTextBox12.Visible = False
        If ItemDesc12.Text <> Nothing Then ItemDesc12.Visible = True
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' CheckAll flips between 0 and 1 on each click, so the button alternates between selecting
        ' and clearing. Any value other than 0 becomes 1 here and triggers the select branch.
        If CheckAll = 0 Then CheckAll = 1 Else CheckAll = 0
        If CheckAll = 1 Then
            ' A slot whose record number reads "000" is left unchecked, so selecting all marks
            ' only filled slots. For example, with RecNo1 "123" and RecNo2 "000", only CheckBox1
            ' ends up checked.
            If RecNo1.Text <> "000" Then CheckBox1.Checked = True Else CheckBox1.Checked = False
            If RecNo2.Text <> "000" Then CheckBox2.Checked = True Else CheckBox2.Checked = False
            If RecNo3.Text <> "000" Then CheckBox3.Checked = True Else CheckBox3.Checked = False
            If RecNo4.Text <> "000" Then CheckBox4.Checked = True Else CheckBox4.Checked = False
            If RecNo5.Text <> "000" Then CheckBox5.Checked = True Else CheckBox5.Checked = False
            If RecNo6.Text <> "000" Then CheckBox6.Checked = True Else CheckBox6.Checked = False
            If RecNo7.Text <> "000" Then CheckBox7.Checked = True Else CheckBox7.Checked = False
            If RecNo8.Text <> "000" Then CheckBox8.Checked = True Else CheckBox8.Checked = False
            If RecNo9.Text <> "000" Then CheckBox9.Checked = True Else CheckBox9.Checked = False
            If RecNo10.Text <> "000" Then CheckBox10.Checked = True Else CheckBox10.Checked = False
            If RecNo11.Text <> "000" Then CheckBox11.Checked = True Else CheckBox11.Checked = False
            If RecNo12.Text <> "000" Then CheckBox12.Checked = True Else CheckBox12.Checked = False
        End If
        ' This block clears every box, including any the user checked by hand.
        If CheckAll = 0 Then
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
        End If
    End Sub

    ''' <summary>
    ''' Slots 1 to 10 pass their number in PassVar02 and let DescClick build their hover card.
    ''' </summary>
    Private Sub PictureBox_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover, PictureBox2.MouseHover, PictureBox3.MouseHover, PictureBox4.MouseHover, PictureBox5.MouseHover, PictureBox6.MouseHover, PictureBox7.MouseHover, PictureBox8.MouseHover, PictureBox9.MouseHover, PictureBox10.MouseHover
        ' Mid from position 11 skips the ten letters of "PictureBox", and Val reads the rest, so
        ' "PictureBox7" yields 7. Reading Name from an Object sender relies on late binding.
        PassVar02 = Val(Mid(sender.Name, 11))
        ' Checking DescClick raises its CheckedChanged handler at once, which reads PassVar02 and
        ' builds the card.
        DescClick.Checked = True
    End Sub

    ''' <summary>
    ''' DescClick acts as a trigger: checking it builds the hover card of slot PassVar02, the same
    ''' card as slot 11's, then clears itself.
    ''' </summary>
    Private Sub DescClick_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DescClick.CheckedChanged
        ' Setting Checked to False below raises this handler again. That nested call leaves here
        ' at once, and the reset also re-arms the box, so the next hover's check raises the event
        ' again.
        If DescClick.Checked = False Then Exit Sub
        DescClick.Checked = False
        Dim N As Integer = PassVar02
        ' Description boxes use two-digit names such as ItemDesc07, while cards use plain numbers
        ' such as RichTextBox7, which is why the two names are built differently. Find searches
        ' nested containers, and (0) takes the first match.
        Dim ItemDesc As RichTextBox = Controls.Find("ItemDesc" & Format(N, "00"), True)(0)
        Dim Card As RichTextBox = Controls.Find("RichTextBox" & N, True)(0)
        If ItemDesc.Text = Nothing Then Exit Sub
        ' From here on the steps match PictureBox11_MouseHover, with N in place of 11.
        Dim CardC As String = HC(N), CardM As String = HM(N)
        If Label1.Text = "Manufacturer" Then
            LineIn = CardC
            CardC = CardM
            CardM = LineIn
        End If
        ItemDesc.Visible = False
        Card.Visible = True
        Card.Text = Nothing
        Card.SelectionFont = New Drawing.Font("Arial", 10, FontStyle.Bold)
        Card.SelectionColor = Color.Red
        Card.SelectedText = CardC & CR
        If Len(CardM) > 1 Then
            ' Replace removes every "- " in the string, not only a leading one. For example, "-
            ' XY" becomes "XY" and "A - B" becomes "A B".
            CardM = CardM.Replace("- ", "")
            If Len(CardM) > 1 Then
                Card.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Bold)
                Card.SelectionColor = Color.Blue
                Card.SelectedText = CardM & CR
            End If
        End If
        Card.SelectedText = CR
        If Len(HG(N)) > 1 Then
            Card.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Bold)
            Card.SelectionColor = Color.Gray
            Card.SelectedText = HG(N) & CR
            Card.SelectedText = CR
        End If
        Card.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Regular)
        Card.SelectionColor = Color.Black
        Card.SelectionBullet = True
        Card.SelectedText = HN(N) & vbCr
        Card.SelectionBullet = False
        If HX(N) <> Nothing Then
            Card.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Regular)
            Card.SelectionColor = Color.Black
            Card.SelectedText = HX(N) & vbCr
        End If
        Card.SelectedText = CR
        Card.SelectedText = HV(N)
        If HD(N) <> Nothing Then
            Card.SelectedText = CR
            Card.SelectionFont = New Drawing.Font("Arial", 8, FontStyle.Italic)
            Card.SelectionColor = Color.DodgerBlue
            Card.SelectedText = HD(N)
        End If
    End Sub

    ''' <summary>
    ''' A click on a tile's picture passes its number in PassVar02 and lets PhotoClick open it.
    ''' </summary>
    Private Sub PictureBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click, PictureBox2.Click, PictureBox3.Click, PictureBox4.Click, PictureBox5.Click, PictureBox6.Click, PictureBox7.Click, PictureBox8.Click, PictureBox9.Click, PictureBox10.Click, PictureBox11.Click, PictureBox12.Click
        ' The slot number is parsed as in PictureBox_MouseHover, so "PictureBox12" gives 12. This
        ' handler covers all twelve pictures, including 11 and 12.
        PassVar02 = Val(Mid(sender.Name, 11))
        PhotoClick.Checked = True
    End Sub

    ''' <summary>
    ''' PhotoClick acts as a trigger: checking it writes Pass.txt for slot PassVar02 in Form4's
    ''' layout (picture, record, photo mask, then the description lines) and shows Form4 in this
    ''' form's place, then clears itself. An empty slot opens nothing.
    ''' </summary>
    Private Sub PhotoClick_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PhotoClick.CheckedChanged
        ' As with DescClick, resetting the box re-enters this handler, which returns at once, and
        ' leaves the box ready for the next click.
        If PhotoClick.Checked = False Then Exit Sub
        PhotoClick.Checked = False
        Dim N As Integer = PassVar02
        If TTPass(N) = Nothing Then Exit Sub
        ' File number 1 opened for Output creates Pass.txt under Path or overwrites it, so the
        ' file holds only this slot's lines. The four PrintLine calls must keep this order.
        FileOpen(1, Path & "Pass.txt", OpenMode.Output)
        ' ImageLocation holds the path the picture was loaded from, and it stays empty for an
        ' image assigned directly, which writes a blank first line.
        PrintLine(1, CType(Controls.Find("PictureBox" & N, True)(0), PictureBox).ImageLocation)
        PrintLine(1, Trim(Controls.Find("RecNo" & N, True)(0).Text))
        PrintLine(1, XImgAll(N))
        PrintLine(1, TTPass(N))
        ' Closing the file flushes all four writes to disk before the forms switch.
        FileClose(1)
        ' Hiding this form rather than closing it keeps it and its tile data in memory.
        Me.Visible = False
        Form4.Visible = True
    End Sub

    ''' <summary>
    ''' The lower captions point to the top label, which swaps the leading field.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.Click, Label3.Click
        ' Passing sender and e straight through means Label1_Click receives Label2 or Label3 as
        ' its sender.
        Label1_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Keeps the two captions in the places Label1_Click gives them whenever their texts are set.
    ''' </summary>
    Private Sub Label2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.TextChanged
        ' Only the first non-space letter of Label1 is tested: "C" puts Label1 at 30 and Label2 at
        ' 2, "M" swaps those positions, and any other text leaves both labels where they are.
        ' Because this runs on Label2's change but reads Label1, Label1 must be updated first for
        ' the positions to match.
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
    ''' Lockon and LockOff check and clear Magic, which lists every item of the chosen category.
    ''' </summary>
    Private Sub Lockon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lockon.Click
        ' Lockon does nothing while Magic is disabled, whereas LockOff clears Magic in every case.
        If Magic.Enabled Then Magic.Checked = True
    End Sub

    Private Sub LockOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LockOff.Click
        Magic.Checked = False
    End Sub

    Private Sub Magic_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Magic.CheckedChanged
        ' Only one of the two buttons is visible at a time, and the manufacturer and group filters
        ' stay locked while Magic is checked.
        LockOff.Visible = Magic.Checked
        Lockon.Visible = Not Magic.Checked
        Manufacturer.Enabled = Not Magic.Checked
        Group.Enabled = Not Magic.Checked
        ' Rerunning the category handler refreshes the listing under the new mode, and nothing is
        ' refreshed when no category is chosen. The sender passed on is Magic, not the category
        ' box.
        If Category.Text <> Nothing Then Category_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Button12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' Each click flips PhotosOff, and any visible effect comes from that checkbox's own
        ' handler.
        PhotosOff.Checked = Not PhotosOff.Checked
    End Sub

    ''' <summary>
    ''' A click on a catalog ID copies it, as Label11 copies the selection.
    ''' </summary>
    Private Sub BookPhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BookPhoto1.Click, BookPhoto2.Click, BookPhoto3.Click, BookPhoto4.Click, BookPhoto5.Click, BookPhoto6.Click, BookPhoto7.Click, BookPhoto8.Click, BookPhoto9.Click, BookPhoto10.Click, BookPhoto11.Click, BookPhoto12.Click
        ' Text is read from the sender through late binding. A blank or all-space ID leaves the
        ' clipboard unchanged, and copied IDs lose their surrounding spaces.
        If Trim(sender.Text) <> Nothing Then My.Computer.Clipboard.SetText(Trim(sender.Text))
    End Sub

    ''' <summary>
    ''' Submits updates for the tile's selection through the Contribute action of Button1.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Update01.Click, Update02.Click, Update03.Click, Update04.Click, Update05.Click, Update06.Click, Update07.Click, Update08.Click, Update09.Click, Update10.Click, Update11.Click, Update12.Click
        ' ActionBox is set before the call so that Button1_Click runs with the Contribute action
        ' selected, and the text stays in the box afterwards.
        ActionBox.Text = "Contribute Information"
        Button1_Click(sender, e)
    End Sub
End Class
