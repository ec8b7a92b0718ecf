' Shows a picture with a rich-text description built from Pass.txt in Form1.Path, and lets the
' user step through alternate images of the same item. Form4_Load reads the file, builds the RTF
' from its lines and fills Pics with one code character per image slot. When Current.idx is
' present, it sets the starting slot and image. PlusOne_Click and MinusOne_Click share current and
' Pics: they swap one character of the image path and toggle each other's visibility. Closing
' returns to Book or to Form1, depending on Current.idx.
Imports System.Net
Public Class Form4

    Public current As Integer
    Public netCall As HttpWebRequest
    Public resp As HttpWebResponse
    Public Target As String
    Public Collection As Integer
    ''' <summary>
    ''' Slots 1 to 26 each hold one character from the third line of Pass.txt, and "-" marks a
    ''' missing image; slots 0 and 27 stay Nothing, which ends the forward scan.
    ''' </summary>
    Public Pics(27) As String
    Public PicTest2 As String

    Private Sub PictureBox1_Click(sender As Object, e As MouseEventArgs) Handles PictureBox1.Click
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right-click shows the image codes with the dashes removed; any other button closes
            ' the form.
            MsgBox("Diagnostic Results:" & vbCr & "... " & UCase(PicTest2) + " ...", MsgBoxStyle.Question, "Image Resource Query Results")
        Else
            Me.Close()
        End If
    End Sub

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Lets Form4_KeyDown see Escape before child controls take it.
        Me.KeyPreview = 1
        Dim a As Integer
        Dim PicCodes, TheDesc As String
        Dim Dollars As String = Nothing
        Dim PassLine(35) As String
        Dim PassLineNum As Integer = 0
        Dim Contributors As String = Form1.PassName(Form1.PassVar02)
        Dim PicTestMod As String = Nothing

        ' The currency symbol is how the price line is found later; values of Cfg(3) other than 1
        ' to 4 leave it Nothing.
        If Form1.Cfg(3) = "1" Then Dollars = "$"
        If Form1.Cfg(3) = "2" Then Dollars = "€"
        If Form1.Cfg(3) = "3" Then Dollars = "£"
        If Form1.Cfg(3) = "4" Then Dollars = "¥"

        FileOpen(1, Form1.Path & "Pass.txt", OpenMode.Input)
        PictureBox1.ImageLocation = LineInput(1)
        Collection = Val(LineInput(1))
        PicCodes = LineInput(1)
        PassLineNum = 0
        ' PassLine holds indexes 1 to 35, so Pass.txt may have at most 35 lines after its first
        ' three.
        Do
            PassLineNum = PassLineNum + 1
            PassLine(PassLineNum) = LineInput(1)
        Loop Until EOF(1)

        FileClose(1)
        TheDesc = "{\rtf1\ansi \b " & PassLine(1)
        If PassLine(2) <> Nothing And PassLine(3) <> Nothing Then
            TheDesc = TheDesc & " " & PassLine(2)
            PassLineNum = 4
        End If
        If PassLineNum <> 4 Then PassLineNum = 3
        TheDesc = TheDesc & " \b0 \line "

        If Mid(Form1.Manufacturer.Text, 1, 1) <> "-" Then
            TheDesc = TheDesc & PassLine(PassLineNum - 1) & " \line"
        Else
            TheDesc = TheDesc & " \line"
            PassLineNum = 2
        End If

        If Mid(Form1.Group.Text, 1, 1) <> "-" Then
            TheDesc = TheDesc & " \i"
            ' Group lines are appended up to and including the first empty line.
            Do
                PassLineNum = PassLineNum + 1
                TheDesc = TheDesc & " " & PassLine(PassLineNum)
            Loop Until PassLine(PassLineNum) = Nothing
            TheDesc = TheDesc & "\i0 \line"
        End If

        TheDesc = TheDesc & " \line \b"

        If PassLineNum = 3 Then PassLineNum = 2
        ' Bold lines run until the first line that begins with the currency symbol; that line is
        ' then shown in italics as the price.
        Do
            PassLineNum = PassLineNum + 1
            If Mid(PassLine(PassLineNum), 1, 1) <> Dollars Then
                TheDesc = TheDesc & " " & PassLine(PassLineNum)
            End If
        Loop Until Mid(PassLine(PassLineNum), 1, 1) = Dollars

        TheDesc = TheDesc & "\b0 \line \i " & PassLine(PassLineNum) & "\i0 \line"

        ' Every remaining non-empty line up to index 35 goes on its own italic line.
        Do
            PassLineNum = PassLineNum + 1
            If PassLine(PassLineNum) <> Nothing Then
                TheDesc = TheDesc & " \line \i " & PassLine(PassLineNum) & " \i0 "
            End If
        Loop Until PassLineNum > 34

        TheDesc = TheDesc & "}"

        ' These substitutions set the final formatting: the contributor label is followed by bold
        ' text, the Data and Photo labels become bold, bold ends after the contributor name from
        ' Form1, and double spaces collapse. String.Replace rejects an empty search string, so
        ' that name must be filled.
        TheDesc = TheDesc.Replace("ontributor(s): \i0  \line \i ", "ontributor(s): \b0 ")
        TheDesc = TheDesc.Replace("Data ", "\b Data ")
        TheDesc = TheDesc.Replace("Photo ", "\b Photo ")
        TheDesc = TheDesc.Replace(Contributors, Trim(Contributors) + "\b0  ")
        TheDesc = TheDesc.Replace("  ", " ")
        RichTextBox1.Rtf = TheDesc

        ' Copies characters 1 to 26 of the codes; past the end of a shorter code, Mid returns an
        ' empty string.
        a = 1
        Do
            Pics(a) = Mid(PicCodes, a, 1)
            a = a + 1
        Loop Until a = 27
        current = 1
        ' Current.idx gives the photo index and image to resume. Its presence also makes closing
        ' return to Book.
        If My.Computer.FileSystem.FileExists(Form1.Path & "Current.idx") Then
            FileOpen(1, Form1.Path & "Current.idx", OpenMode.Input)
            current = Val(LineInput(1))
            PictureBox1.ImageLocation = Nothing
            PictureBox1.ImageLocation = LineInput(1)
            FileClose(1)
        End If
        a = current
        PicTestMod = PicCodes.Replace("-", "")
        PicTest2 = PicTestMod
        ' The arrows show only when more than one image exists: from slot 1 only forward, and from
        ' a later slot only back.
        If a > 1 And Len(PicTestMod) > 1 Then MinusOne.Visible = True
        If a = 1 And Len(PicTestMod) > 1 Then PlusOne.Visible = True
    End Sub

    Private Sub PlusOne_Click(sender As Object, e As EventArgs) Handles PlusOne.Click
        PlusOne.Visible = False
        MinusOne.Visible = True
        Dim a, b As Integer
        a = current
        b = 0
        Do
            a = a + 1
        Loop Until Pics(a) <> "-"
        current = a
        Target = PictureBox1.ImageLocation
        ' Replaces the character just before a four-character extension. For example, "pic1a.jpg"
        ' with code b becomes "pic1b.jpg".
        Mid(Target, Len(Target) - 4, 1) = Pics(a)
        PictureBox1.ImageLocation = Target
        a = current
        b = 0
        ' Looks ahead through slot 26 for another usable image to decide whether PlusOne stays
        ' shown; the Try absorbs an index past the end of the array.
        Do
            a = a + 1
            Try
                If Pics(a) <> "-" And Pics(a) <> Nothing Then
                    b = 1
                End If
            Catch ex As Exception
            End Try
        Loop Until b = 1 Or a > 25
        If b = 1 Then PlusOne.Visible = True
    End Sub



    Private Sub MinusOne_Click(sender As Object, e As EventArgs) Handles MinusOne.Click
        PlusOne.Visible = True
        MinusOne.Visible = False
        Dim a, b As Integer
        a = current
        b = 0
        ' Moves back to the nearest slot not marked "-".
        Do
            a = a - 1
        Loop Until Pics(a) <> "-"
        current = a
        Target = PictureBox1.ImageLocation
        Mid(Target, Len(Target) - 4, 1) = Pics(a)
        PictureBox1.ImageLocation = Target
        a = current
        b = 0
        ' Looks back down to slot 1. If an index falls below 0, the catch steps it back to 0,
        ' which ends the loop.
        Do
            a = a - 1

            Try
                If Pics(a) <> "-" And Pics(a) <> Nothing Then
                    b = 1
                End If
            Catch ex As Exception
                a = a + 1
            End Try
        Loop Until b = 1 Or a < 2
        If b = 1 Then MinusOne.Visible = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Button1 and Button2 swap visibility so that only the button that applies, maximize or
        ' restore, is shown.
        Me.WindowState = FormWindowState.Maximized
        Button1.Visible = False
        Button2.Visible = True

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button1.Visible = True
        Button2.Visible = False
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub Form4_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Escape) Then Me.Close()
    End Sub
    Public Sub buhbye() Handles Me.FormClosing
        ' Current.idx decides which form the user returns to.
        If My.Computer.FileSystem.FileExists(Form1.Path + "Current.idx") Then
            Book.Visible = True
            Book.BringToFront()
        Else
            Form1.Visible = True
            Form1.BringToFront()
        End If
    End Sub
End Class
