''' <summary>
''' Loads catalog counts and registration text from Generate.idx in the configured collection
''' folder, and shows a label while the C:\MDP\Local.txt marker file exists. Clicking Label44
''' creates or deletes that marker and sets Form1.Local to 1 or 0 to match. Escape closes the form,
''' and closing brings Form1 back to the front.
''' </summary>
Public Class About
    Public Path As String

    Private Sub About_Load(sender As Object, e As EventArgs) Handles Me.Load
        Path = Form1.Cfg(1)
        If InStr(Path, "\bin\") > 0 Then Path = "C:\Collection\"
        ' Adds a trailing backslash so the file name can be appended directly, e.g. "D:\Data"
        ' becomes "D:\Data\".
        If Microsoft.VisualBasic.Right(Path, 1) <> "\" Then Path = Path & "\"
        ' Generate.idx must hold these values one per line in exactly this order. If the file is
        ' short or missing, reading stops at the first missing line and the remaining labels keep
        ' their earlier text.
        Try
            FileOpen(200, Path & "Generate.idx", OpenMode.Input)
            CountCats.Text = LineInput(200)
            CountMfgs.Text = LineInput(200)
            CountTotl.Text = LineInput(200)
            CountPhotos.Text = LineInput(200)
            CountCollection.Text = LineInput(200)
            CountSpares.Text = LineInput(200)
            CountWanted.Text = LineInput(200)
            CountOther.Text = LineInput(200)
            PrevUp.Text = LineInput(200)
            CurrUp.Text = LineInput(200)
            RegID.Text = LineInput(200)
            RegName.Text = LineInput(200)
            TextBox1.Text = LineInput(200)
        Catch

        End Try
        ' File number 200 is closed after the Try, so it is released even when reading stopped
        ' partway through.
        FileClose(200)
        If My.Computer.FileSystem.FileExists("C:\MDP\Local.txt") Then
            Me.Label73.Visible = True
        Else
            Me.Label73.Visible = False
        End If
        ' Key events reach the form before the focused control, so Escape closes the form from any
        ' field.
        KeyPreview = True
        TextBox1.Text = TextBox1.Text & " "
    End Sub
    Private Sub Label44_Click(sender As Object, e As EventArgs) Handles Label44.Click
        ' The marker is toggled only when C:\MDP already exists; otherwise the click does nothing.
        If My.Computer.FileSystem.DirectoryExists("C:\MDP") = True Then
            If My.Computer.FileSystem.FileExists("C:\MDP\Local.txt") = True Then
                Kill("C:\MDP\Local.txt")
                Me.Label73.Visible = False
                Form1.Local = 0
            Else
                FileOpen(122, "C:\MDP\Local.txt", OpenMode.Output)
                PrintLine(122, "Local")
                FileClose(122)
                Me.Label73.Visible = True
                Form1.Local = 1
            End If
        End If
    End Sub
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub BuhBye(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        ' Hiding and reshowing Form1 before BringToFront returns the main window to the front.
        Form1.Visible = False
        Form1.Visible = True
        Form1.BringToFront()
        Me.Visible = False
    End Sub

End Class
