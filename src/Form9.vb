''' <summary>
''' Lets the user view and edit the program settings held in Form1.Cfg, and back up or restore the
''' item database through a remote server. Load and the revert button copy Cfg entries into the
''' controls. The save button checks every entry, moves Database.dat if the data folder changed,
''' copies the controls back into Cfg and rewrites Config.dat. Load also records the sync ID and
''' email as they stand and clears Form1.Logs(12) to (15), so each change, backup or restore is
''' reported to the server log at most once per opening of the form. Closing the form shows Form1
''' again.
''' </summary>
Public Class Form9
    ''' <summary>
    ''' Data folder as stored in Cfg(1) when the form loaded or was reverted. Save compares it with
    ''' the edited folder to decide whether Database.dat must be moved from here.
    ''' </summary>
    Public SavePath As String
    Public LineIn As String
    Public Dupe As String
    ''' <summary>
    ''' IDSave and MailSave keep the sync ID and email as loaded, so save can tell whether either
    ''' changed and log it.
    ''' </summary>
    Public IDSave As String
    Public MailSave As String

    Private Sub Form9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SavePath = Form1.Cfg(1)
        TextBox1.Text = Form1.Cfg(1)
        TextBox2.Text = Form1.Cfg(2)
        ' Cfg(3) stores the currency as a code: 1 is $, 2 is €, 3 is £ and 4 is ¥. Any other value
        ' leaves the combo box as designed.
        If Form1.Cfg(3) = 1 Then ComboBox1.Text = "$"
        If Form1.Cfg(3) = 2 Then ComboBox1.Text = "€"
        If Form1.Cfg(3) = 3 Then ComboBox1.Text = "£"
        If Form1.Cfg(3) = 4 Then ComboBox1.Text = "¥"
        TextBox3.Text = Form1.Cfg(4)
        ComboBox2.Text = Form1.Cfg(5)
        CheckBox1.Checked = False
        ' Flags in Cfg(6), (11), (12) and (13) are the strings "1" or "0". Each box is cleared
        ' first, so anything other than "1" reads as unchecked.
        If Form1.Cfg(6) = "1" Then CheckBox1.Checked = True
        CheckBox4.Checked = False
        If Form1.Cfg(13) = "1" Then CheckBox4.Checked = True
        TextBox4.Text = Form1.Cfg(7)
        TextBox5.Text = Form1.Cfg(8)
        TextBox6.Text = Form1.Cfg(9)
        TextBox7.Text = Form1.Cfg(10)
        ' The sync ID is shown in upper case, and IDSave is upper-cased the same way, so the later
        ' comparison is not tripped by case alone.
        TextBox8.Text = UCase(Form1.Cfg(22))
        CheckBox2.Checked = False
        If Form1.Cfg(11) = "1" Then CheckBox2.Checked = True
        CheckBox3.Checked = False
        If Form1.Cfg(12) = "1" Then CheckBox3.Checked = True
        IDSave = UCase(Form1.Cfg(22))
        MailSave = Form1.Cfg(2)
        ' Clears the once-per-visit flags for the backup (12), restore (13), sync ID change (14)
        ' and email change (15) log reports.
        Form1.Logs(12) = 0
        Form1.Logs(13) = 0
        Form1.Logs(14) = 0
        Form1.Logs(15) = 0
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Leaves without writing Cfg or Config.dat, so any edits in the controls are lost.
        Form1.Visible = True
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Puts every control back to the stored Cfg values, as Load does. It leaves IDSave,
        ' MailSave and the log flags as they were, and re-enables TextBox4 to TextBox7.
        SavePath = Form1.Cfg(1)
        TextBox1.Text = Form1.Cfg(1)
        TextBox2.Text = Form1.Cfg(2)
        If Form1.Cfg(3) = 1 Then ComboBox1.Text = "$"
        If Form1.Cfg(3) = 2 Then ComboBox1.Text = "€"
        If Form1.Cfg(3) = 3 Then ComboBox1.Text = "£"
        If Form1.Cfg(3) = 4 Then ComboBox1.Text = "¥"
        TextBox3.Text = Form1.Cfg(4)
        ComboBox2.Text = Form1.Cfg(5)
        CheckBox1.Checked = False
        If Form1.Cfg(6) = "1" Then CheckBox1.Checked = True
        TextBox4.Text = Form1.Cfg(7)
        TextBox5.Text = Form1.Cfg(8)
        TextBox6.Text = Form1.Cfg(9)
        TextBox7.Text = Form1.Cfg(10)
        TextBox8.Text = UCase(Form1.Cfg(22))
        CheckBox2.Checked = False
        If Form1.Cfg(11) = "1" Then CheckBox2.Checked = True
        CheckBox3.Checked = False
        If Form1.Cfg(12) = "1" Then CheckBox3.Checked = True
        CheckBox4.Checked = False
        If Form1.Cfg(13) = "1" Then CheckBox4.Checked = True
        TextBox4.Enabled = True
        TextBox5.Enabled = True
        TextBox6.Enabled = True
        TextBox7.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Trims the path and forces a trailing backslash, so "C:\Data" becomes "C:\Data\". File
        ' names can then be appended directly, and the SavePath comparison below matches a path
        ' stored the same way.
        TextBox1.Text = Trim(TextBox1.Text)
        Application.DoEvents()
        If Strings.Right(TextBox1.Text, 1) <> "\" Then
            TextBox1.Text = TextBox1.Text & "\"
            Application.DoEvents()
        End If

        If My.Computer.FileSystem.DirectoryExists(TextBox1.Text) = False Then
            MsgBox("Data Directory: " & TextBox1.Text & " does not exist.")
            Exit Sub
        End If

        ' Only checks that both "@" and "." appear somewhere in the text.
        If InStr(TextBox2.Text, "@") = 0 Or InStr(TextBox2.Text, ".") = 0 Then
            MsgBox("Please enter a valid email address.")
            Exit Sub
        End If

        ' An empty box compares equal to Nothing here, so it is rejected.
        If ComboBox1.Text = Nothing Then
            MsgBox("Please choose a currency symbol.")
            Exit Sub
        End If

        If ComboBox2.Text = Nothing Then
            MsgBox("Please select a size for the catalog interface.")
            Exit Sub
        End If

        ' Val reads only the leading number. "0.005" or "abc" (which gives 0) is rejected, while
        ' "1.25 EUR" passes as 1.25.
        If Val(TextBox3.Text) < 0.01 Then
            MsgBox("Please enter a valid exchange rate formatted as ##.## and without any currency symbol")
            Exit Sub
        End If

        If Len(TextBox8.Text) <> 6 Then
            MsgBox("Invalid Sync ID. Changes have not been saved.")
            Exit Sub
        End If

        Dim DECODE(10) As String
        Dim SYNCID As String = ""

        DECODE(0) = "A1KXY7"
        DECODE(1) = "4WAS6N"
        DECODE(2) = "8GXPEJ"
        DECODE(3) = "LJRT3C"
        DECODE(4) = "97NCM5"
        DECODE(5) = "HFT94P"
        DECODE(6) = "2LFL14"
        DECODE(7) = "E6H4ZB"
        DECODE(8) = "XC2ERH"
        DECODE(9) = "1MPG53"

        ' Each of the six characters is compared with the character at the same position in each
        ' of the ten DECODE rows, and the row index is appended for every match. The ID passes
        ' only if exactly six digits result. A character that matches no row leaves SYNCID short,
        ' and one that matches several rows makes it too long.
        For X = 1 To 6
            For Y = 0 To 9
                If Mid(TextBox8.Text, X, 1) = Mid(DECODE(Y), X, 1) Then
                    SYNCID = SYNCID & Trim(Str(Y))
                End If
            Next
        Next

        If Len(SYNCID) <> 6 Then
            MsgBox("Invalid Sync ID. Changes have not been saved.")
            Exit Sub
        End If

        ' The data file is moved only once every entry has passed, so Config.dat is written with
        ' the new path whenever the file has moved.
        If SavePath <> TextBox1.Text Then
            ' If a Database.dat already sits in the new folder, the save stops before any Cfg
            ' entry changes, so nothing there is overwritten.
            If My.Computer.FileSystem.FileExists(TextBox1.Text & "Database.dat") Then
                MsgBox("WARNING: There is an existing data file at: " & TextBox1.Text & vbCr & "Please rename or delete it before attempting to move the default data path.")
                Exit Sub
            Else
                My.Computer.FileSystem.MoveFile(SavePath & "Database.dat", TextBox1.Text & "Database.dat")
            End If
        End If

        ' The controls are copied back using the same encodings Load reads: currency symbol to
        ' code 1–4, and check boxes to "1" or "0".
        Form1.Cfg(1) = TextBox1.Text
        Form1.Cfg(2) = TextBox2.Text
        If ComboBox1.Text = "$" Then Form1.Cfg(3) = 1
        If ComboBox1.Text = "€" Then Form1.Cfg(3) = 2
        If ComboBox1.Text = "£" Then Form1.Cfg(3) = 3
        If ComboBox1.Text = "¥" Then Form1.Cfg(3) = 4
        Form1.Cfg(4) = TextBox3.Text
        Form1.Cfg(5) = ComboBox2.Text
        Form1.Cfg(6) = "0"
        If CheckBox1.Checked = True Then Form1.Cfg(6) = "1"
        Form1.Cfg(7) = TextBox4.Text
        Form1.Cfg(8) = TextBox5.Text
        Form1.Cfg(9) = TextBox6.Text
        Form1.Cfg(10) = TextBox7.Text
        Form1.Cfg(22) = UCase(TextBox8.Text)
        Form1.Cfg(11) = "0"
        If CheckBox2.Checked = True Then Form1.Cfg(11) = "1"
        Form1.Cfg(12) = "0"
        If CheckBox3.Checked = True Then Form1.Cfg(12) = "1"
        Form1.Cfg(13) = "0"
        If CheckBox4.Checked = True Then Form1.Cfg(13) = "1"
        ' Cfg(14) is reset to "0" on every save.
        Form1.Cfg(14) = "0"

        ' Rewrites Config.dat in full, one line per entry from Cfg(1) to Cfg(25) in index order.
        FileOpen(93, Form1.Path & "Config.dat", OpenMode.Output)
        For X = 1 To 25
            PrintLine(93, Form1.Cfg(X))
        Next
        FileClose(93)

        ' Keeps the Registration form's sync ID field in step with the saved value.
        Registration.SyncID.Text = TextBox8.Text

        ' A changed ID sends one log line through a WebBrowser navigation. Its query string
        ' carries the time, characters 7 to 12 of Cfg(25), Cfg(22), Form1.IPa, Cfg(23) and the old
        ' and new IDs. Logs(14) stops repeats until the form is reopened.
        If TextBox8.Text <> IDSave Then
            If Form1.Logs(14) <> 1 Then
                Form1.LogData = Nothing
                Form1.LogData = Now & " " & Mid(Form1.Cfg(25), 7, 6) & " " & Form1.Cfg(22) & " " & Form1.IPa & " " & Form1.Cfg(23) & " Sync ID Changed from: " & IDSave & " to " & TextBox8.Text & vbCr
                Form1.WebBrowser2.Navigate("http://collector-site.example/database/_logs/00.php?l=_Updated_Sync_ID.txt&w=" & Form1.LogData & " ")
                Form1.Logs(14) = 1
            End If
        End If

        ' Follows the same pattern for the email, guarded by Logs(15).
        If TextBox2.Text <> MailSave Then
            If Form1.Logs(15) <> 1 Then
                Form1.LogData = Nothing
                Form1.LogData = Now & " " & Mid(Form1.Cfg(25), 7, 6) & " " & Form1.Cfg(22) & " " & Form1.IPa & " " & Form1.Cfg(23) & " Email Changed from: " & MailSave & " to " & TextBox2.Text & vbCr
                Form1.WebBrowser1.Navigate("http://collector-site.example/database/_logs/00.php?l=_Updated_Email.txt&w=" & Form1.LogData & " ")
                Form1.Logs(15) = 1
            End If
        End If



        ' Sets Form1.Rescale checked before Form1 is shown again.
        Form1.Rescale.Checked = True
        Form1.Visible = True
        Me.Close()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The exchange rate in TextBox3, stored as Cfg(4), is units of the chosen currency per one
        ' US dollar.
        Label10.Text = "($1 USD = How Many " & ComboBox1.Text & "?)"
    End Sub

    Private Sub Forced_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Forced_Update.Click
        ' Downloads the program into Form1.Path, overwriting the existing file, with a progress
        ' dialog, then starts it. End then stops this process at once, without running
        ' FormClosing.
        MsgBox("Current versions of application and data will be downloaded" & vbCr & "and program will re-start.")
        My.Computer.Network.DownloadFile("http://www.collector-site.example/database/SWDatabase.exe", Form1.Path & "SWDatabase.exe", "", "", True, 120, True)
        Application.DoEvents()
        Process.Start(Form1.Path & "SWDatabase.exe")
        Application.DoEvents()
        End
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Fills the sync ID box with characters 7 to 12 of Cfg(25). Nothing is stored until the
        ' save button is pressed.
        TextBox8.Text = Mid(Form1.Cfg(25), 7, 6)
    End Sub

    Friend Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        If Form1.RegStatus <> 1 Then
            MsgBox("Only Collectors with Registered Databases may" & Form1.CR & "back up or retore data to the intenet server.", MsgBoxStyle.Question, "Information")
            Exit Sub
        End If
        Dim MM As Integer
        Dim WW As Integer
        Dim CT As Integer
        Dim ET As Integer
        Dim CollectionIndex As Integer
        Dim SyncName As String
        Dim OK6(13) As String
        
        ' Builds the server file name: spaces are removed from Cfg(23), the text is lower-cased
        ' and the last five characters are kept, with Cfg(22) and a hyphen in front. For example,
        ' Cfg(23) "Blue Sky Traders" with Cfg(22) "ABC123" gives "ABC123-aders". Button25 builds
        ' the same name, so the sync file it uploads is the one restored here.
        SyncName = LCase(Form1.Cfg(23).Replace(" ", ""))
        SyncName = Strings.Right(SyncName, 5)
        SyncName = Form1.Cfg(22) & "-" & SyncName

        If MsgBox("Restoring a Sync point will replace every item in every list with the last back-up to the server. Are you connected to the internet and do you want to proceed?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Try
                ' Overwrites Database.dat in Form1.Datapath with the server's sync copy. Any
                ' failure from here on jumps to the Catch.
                My.Computer.Network.DownloadFile("http://www.collector-site.example/00zyxwvut12453/sync/" & SyncName & "_Database.dat", Form1.Datapath & "Database.dat", "", "", True, 120, True)

                MM = 0
                WW = 0
                CT = 0
                ' CollectionIndex starts at -1 so the first line lands in Collection(0). The list
                ' is emptied from index 0 before the reload.
                CollectionIndex = -1
                System.Array.Clear(Form1.Collection, 0, 150001)
                FileOpen(1, Form1.Datapath & "Database.dat", OpenMode.Input)
                ' The body runs before EOF is tested, so an empty downloaded file raises an error
                ' in LineInput that lands in the Catch.
                Do
                    LineIn = LineInput(1)
                    ' Double quotes in each line become two single quotes before the line is
                    ' stored.
                    LineIn = Replace(LineIn, Chr(34), "''")
                    ' The first two characters give the record type: "01" is collection, "02"
                    ' spares and "03" wanted. Any numeric prefix above 3, such as "07", counts as
                    ' other. Lines starting "00" or with non-digits are stored but not counted.
                    If Mid(LineIn, 1, 2) = "01" Then MM = MM + 1
                    If Mid(LineIn, 1, 2) = "02" Then WW = WW + 1
                    If Mid(LineIn, 1, 2) = "03" Then CT = CT + 1
                    If Val(Mid(LineIn, 1, 2)) > 3 Then ET = ET + 1
                    CollectionIndex = CollectionIndex + 1
                    Form1.Collection(CollectionIndex) = LineIn
                Loop Until EOF(1)
                FileClose(1)

                ' Generate.idx holds 13 values, read into OK6(1) to OK6(13). Only entries 5 to 8
                ' are replaced with the new counts, and all 13 are written back, so the rest keep
                ' their values.
                FileOpen(200, Form1.Path & "Generate.idx", OpenMode.Input)
                For X = 1 To 13
                    Input(200, OK6(X))
                Next
                FileClose(200)

                OK6(5) = Trim(Str(MM))
                About.CountCollection.Text = OK6(5)
                OK6(6) = Trim(Str(WW))
                About.CountSpares.Text = OK6(6)
                OK6(7) = Trim(Str(CT))
                About.CountWanted.Text = OK6(7)
                OK6(8) = Trim(Str(ET))
                About.CountOther.Text = OK6(8)

                FileOpen(200, Form1.Path & "Generate.idx", OpenMode.Output)
                For x = 1 To 13
                    PrintLine(200, OK6(x))
                Next
                FileClose(200)

                ' Reports the restore once per opening of the form, guarded by Logs(13).
                If Form1.Logs(13) <> 1 Then
                    Form1.LogData = Nothing
                    Form1.LogData = Now & " " & Mid(Form1.Cfg(25), 7, 6) & " " & Form1.Cfg(22) & " " & Form1.IPa & " " & Form1.Cfg(23) & vbCr
                    Form1.WebBrowser2.Navigate("http://collector-site.example/database/_logs/00.php?l=_Internet_Restore.txt&w=" & Form1.LogData & " ")
                    Form1.Logs(13) = 1
                End If

                MsgBox("Local Data has been replaced by back-up from the internet.")

            Catch
                ' Closes whichever of file numbers 1 and 200 may still be open after a failed
                ' download or read.
                FileClose(1, 200)
                MsgBox("Error communicating with server. Please try again later.")
            End Try

        End If
    End Sub

    Friend Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        Dim SyncName As String
        SyncName = LCase(Form1.Cfg(23).Replace(" ", ""))
        SyncName = Strings.Right(SyncName, 5)
        SyncName = Form1.Cfg(22) & "-" & SyncName

        If Form1.RegStatus <> 1 Then
            MsgBox("Only Collectors with Registered Databases may" & Form1.CR & "back up data to the intenet server.", MsgBoxStyle.Question, "Information")
            Exit Sub
        End If

        ' With OrElse, the confirmation is skipped when Form1.CommTalk is 0. Otherwise the upload
        ' runs only on Yes.
        If Form1.CommTalk = 0 OrElse MsgBox("This is a courtesy service to help in the event of a computer failure." & Form1.CR & "DO NOT rely solely upon this service as no guarentee is made." & Form1.CR & "Are you connected to the internet and do you want to proceed?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Replace(Registration.RegCode.Text & "_" & Registration.RegTo.Text, " ", "_")

            Try
                ' Makes three uploads in order. Dated copies of Database.dat and Config.dat,
                ' suffixed with Form1.ToddayLong, go to separate folders. An undated Database.dat
                ' then goes to the sync folder that Button28 restores from. An error in any upload
                ' skips the rest and the log.
                My.Computer.Network.UploadFile(Form1.Datapath & "Database.dat", New Uri("ftp://collector-site.example/backups/" & SyncName & "_Database.dat." & Form1.ToddayLong), "backup@collector-site.example", "FTP_PASSWORD_PLACEHOLDER", True, 120)
                Application.DoEvents()
                My.Computer.Network.UploadFile(Form1.Path & "Config.dat", New Uri("ftp://collector-site.example/configs/" & SyncName & "_Config.dat." & Form1.ToddayLong), "backup@collector-site.example", "FTP_PASSWORD_PLACEHOLDER", True, 120)
                Application.DoEvents()
                My.Computer.Network.UploadFile(Form1.Datapath & "Database.dat", New Uri("ftp://collector-site.example/sync/" & SyncName & "_Database.dat"), "backup@collector-site.example", "FTP_PASSWORD_PLACEHOLDER", True, 120)
                Application.DoEvents()

                ' Reports the backup once per opening of the form, guarded by Logs(12).
                If Form1.Logs(12) <> 1 Then
                    Form1.LogData = Nothing
                    Form1.LogData = Now & " " & Mid(Form1.Cfg(25), 7, 6) & " " & Form1.Cfg(22) & " " & Form1.IPa & " " & Form1.Cfg(23) & vbCr
                    Form1.WebBrowser2.Navigate("http://collector-site.example/database/_logs/00.php?l=_Internet_Backup.txt&w=" & Form1.LogData & " ")
                    Form1.Logs(12) = 1
                End If
                MsgBox("Internet Back-Up Complete.")

            Catch
                MsgBox("Error Communicating with Server. Please try again later.")
            End Try

        End If


    End Sub

    Sub BuhBye() Handles MyBase.FormClosing
        ' Runs for closes from both buttons and from the window's close box, so Form1 reappears
        ' whenever this form closes.
        Form1.Visible = True
    End Sub
End Class
