' Handles clicks on Form1's toolbar buttons. A shared handler picks the form to open by comparing
' the sender with each button, then hides Form1 and shows that form. Button17 builds a web search
' address from the category text and either opens it in the browser or passes it to Form3 through
' Pass.txt. The backup and restore buttons hand their clicks straight to Form9's handlers.
Partial Public Class Form1
    Inherits Form

    Friend WithEvents Label3 As Label
    Friend WithEvents Button5 As PictureBox
    Friend WithEvents Button1 As PictureBox
    Friend WithEvents Label94 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents LockOff As Button
    Friend WithEvents Lockon As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button12 As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Button18 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents WebBrowser2 As WebBrowser
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents Button4 As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents NoPhoto As PictureBox
    Friend WithEvents Book_Button As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents ToolTip2 As ToolTip

    ''' <summary>
    ''' The toolbar's screens open in Form1's place; each brings Form1 back when it closes.
    ''' </summary>
    Private Sub Toolbar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button13.Click, Button14.Click, Button15.Click, Button16.Click, Button18.Click, Book_Button.Click
        ' Form9 is the default, so Button13, which none of the checks below matches, opens Form9.
        Dim Screen As Form = Form9
        If sender Is Button14 Then Screen = Registration
        If sender Is Button15 Then Screen = Help
        If sender Is Button16 Then Screen = Reports
        If sender Is Button18 Then Screen = About
        If sender Is Book_Button Then Screen = Book
        ' Form1 is only hidden, not closed, so its controls keep their contents until the other
        ' screen shows it again.
        Me.Visible = False
        Screen.Visible = True
        Screen.BringToFront()
    End Sub

    ''' <summary>
    ''' Looks up collecting sites for the chosen category, in the default browser or in Form3 as
    ''' Cfg(12) says.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button17.Click
        ' Mid keeps at most the first 100 characters of the category, and Trim strips the spaces
        ' around them. For example, "Stamps" gives "...search?q=Stamps collecting sites".
        LineIn = "http://www.google.com/search?q=" & Trim(Mid(Category.Text, 1, 100)) & " collecting sites"
        ' Only the exact value "1" opens the default browser; any other value sends the search to
        ' Form3.
        If Cfg(12) = "1" Then
            Call Process.Start(LineIn)
        Else
            ' Output mode replaces any earlier Pass.txt in Path, so the file holds just this one
            ' address. File number 1 must not already be open.
            FileOpen(1, Path & "Pass.txt", OpenMode.Output)
            PrintLine(1, LineIn)
            FileClose(1)
            FormBack = 1
            Me.Visible = False
            Form3.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Back up to and restore from the internet server are Form9's.
    ''' </summary>
    Private Sub Backup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button25.Click
        ' Passes this click's own sender and arguments on, so Form9's handler receives Form1's
        ' button as its sender.
        Form9.Button25_Click(sender, e)
    End Sub

    Private Sub Restore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        Form9.Button28_Click(sender, e)
    End Sub
End Class
