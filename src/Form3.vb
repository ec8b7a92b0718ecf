' Shows one of two embedded browsers on load, depending on which file exists under Form1.Path: a
' report page, a database registration page, or an address read from a text file. Closing blanks
' the first browser, deletes the HTML pages and returns to the form that Form1.FormBack selects.
' The buttons print-preview or search the second browser's page.
Imports System.Threading
Public Class Form3
    Public LineIn As String
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LineIn = Nothing
        WebBrowser1.Visible = False
        WebBrowser2.Visible = False
        ' Skips all navigation when the form loads without being shown.
        If Me.Visible = True Then
            ' Report.html wins over RegDatabase.html, which wins over Pass.txt, so only the first
            ' file found is used.
            If My.Computer.FileSystem.FileExists(Form1.Path & "Report.html") Then
                WebBrowser2.Visible = True
                WebBrowser2.Navigate(Form1.Path & "Report.html")
                Label1.Text = "Collecting Catalog Report"
            Else
                If My.Computer.FileSystem.FileExists(Form1.Path & "RegDatabase.html") Then
                    WebBrowser2.Visible = True
                    WebBrowser2.Navigate(Form1.Path & "RegDatabase.html")
                    Label1.Text = "Register Database Online"
                Else
                    If My.Computer.FileSystem.FileExists(Form1.Path & "Pass.txt") Then
                        WebBrowser1.Visible = True
                        Label1.Text = "Learning Center"
                        FileOpen(1, Form1.Path & "Pass.txt", OpenMode.Input)
                        ' Only the first line of Pass.txt is read and used as the address.
                        LineIn = LineInput(1)
                        FileClose(1)
                        WebBrowser1.Navigate(LineIn)
                        ' Pumps messages so the page can load while Load blocks; this waits
                        ' indefinitely if the page never completes.
                        Do
                            Application.DoEvents()
                        Loop Until WebBrowser1.ReadyState = SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
                        Thread.Sleep(500)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        WebBrowser2.ShowPrintPreviewDialog()
    End Sub

    Public Sub BuhBye() Handles Me.FormClosing
        WebBrowser1.Navigate("about:blank")
        ' Deletion errors are ignored so closing still returns to the previous form.
        Try
            If My.Computer.FileSystem.FileExists(Form1.Path & "Report.html") Then
                Kill(Form1.Path & "Report.html")
            End If
            If My.Computer.FileSystem.FileExists(Form1.Path & "RegDatabase.html") Then
                Kill(Form1.Path & "RegDatabase.html")
            End If
        Catch ex As Exception
        End Try
        ' A FormBack of 2 selects Help, 3 selects Reports, and any other value returns to Form1.
        If Form1.FormBack < 2 Or Form1.FormBack > 3 Then
            Form1.Visible = True
            Form1.BringToFront()
        End If
        If Form1.FormBack = 2 Then
            Help.Visible = True
            Help.BringToFront()
        End If
        If Form1.FormBack = 3 Then
            Reports.Visible = True
            Reports.BringToFront()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        WebBrowser2.Focus()
        ' Sends Ctrl+F to the focused browser.
        SendKeys.SendWait("^f")
    End Sub
End Class
