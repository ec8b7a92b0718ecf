Imports System.IO
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole startup sequence while the splash form shows progress. It unpacks the catalog
    ''' index files, rebuilds or repairs Config.dat, gets today's date from the server, checks the
    ''' registration and the subscription key, and offers program or data updates. It then loads the
    ''' indexes, four of them on worker threads, counts the collection, backs up data and config,
    ''' and deletes the temporary files. Later steps read globals set by earlier ones (Path,
    ''' Datapath, Cfg, TodayCalc, Todday, EU, Status), so reordering them changes behavior.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim Today As Long
        Dim X As String
        Dim XX As String
        Dim X1, X2, X3, X4, X5 As Long
        Dim TestCode As Integer
        Dim Push As Integer
        Dim Days As Integer
        Dim CallTension As String
        Dim DataHeader As String
        Dim IndexText As String
        Dim MajVerC, MinVerC As String
        Dim Proc As System.Diagnostics.Process
        ' The process runs at RealTime priority during loading and is lowered to High as the last
        ' step of this method.
        Proc = Process.GetCurrentProcess()
        Proc.PriorityClass = System.Diagnostics.ProcessPriorityClass.RealTime

        ' The splash form stays in front while loading; its label and progress bar are updated at
        ' milestones, and Application.DoEvents lets it repaint between blocking steps.
        Form6.Show()
        TopMost = True
        Form6.BringToFront()
        Form6.ProgressBar1.Value = 1
        Application.DoEvents()
        ' Path is the program folder; every file name below is appended to it directly.
        Path = Application.StartupPath
        ' When started from a folder whose path contains \bin\, the fixed collection folder is
        ' used instead of the startup folder.
        If InStr(Path, "\bin\") > 0 Then
            Path = "C:\Collection\"
        End If
        ' Every later path is built as Path & "name", so the trailing backslash must be present.
        If Not Strings.Right(Path, 1) = "\" Then Path = Path & "\"
        ' Old index files are deleted first, so no stale copy from an earlier run is left to be
        ' loaded after the unpack step below.
        If My.Computer.FileSystem.FileExists(Path & "Master_ASI.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_ASI.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Cat.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Cat.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_CM.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_CM.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_CMG.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_CMG.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Cvt.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Cvt.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Grp.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Grp.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_MC.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_MC.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Mfg.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Mfg.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Rec.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Rec.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Rev.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Rev.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "msjawa32.exe") Then
            My.Computer.FileSystem.DeleteFile(Path & "msjawa32.exe")
        End If
        If My.Computer.FileSystem.FileExists(Path & "setup.exe") Then
            My.Computer.FileSystem.DeleteFile(Path & "setup.exe")
        End If
        If My.Computer.FileSystem.FileExists(Path & "SWDatabase.exe") Then
            My.Computer.FileSystem.DeleteFile(Path & "SWDatabase.exe")
        End If
        If My.Computer.FileSystem.FileExists(Path & "SWDatabase.zip") Then
            My.Computer.FileSystem.DeleteFile(Path & "SWDatabase.zip")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Pass.txt") Then
            My.Computer.FileSystem.DeleteFile(Path & "Pass.txt")
        End If
        If My.Computer.FileSystem.FileExists(Datapath & "BookText.html") Then
            My.Computer.FileSystem.DeleteFile(Datapath & "BookText.html")
        End If
        ' The executable was just deleted above, so it is recreated from the .dll copy on each
        ' launch that reaches here.
        If Not My.Computer.FileSystem.FileExists(Path & "msjawa32.exe") Then
            My.Computer.FileSystem.CopyFile(Path & "msjawa32.dll", Path & "msjawa32.exe")
        End If

        ' On NT-family systems a batch file changes to the program folder and runs the command
        ' there. Shell with Wait=True blocks until the batch finishes, so the index files exist
        ' before they are read.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            FileOpen(1, Path & "v3tov4.bat", OpenMode.Output)
            PrintLine(1, "cd /d """ & Path & """")
            PrintLine(1, "msjawa32.exe e -y msjawa64.dll")
            FileClose(1)
            Shell(Path & "v3tov4.bat", AppWinStyle.Hide, True)
        Else
            ' A batch file can't run here: change to the folder and unpack directly.
            ChDir(Path)
            ' Relies on ChDir having made Path the current folder, because the command uses bare
            ' file names.
            Shell("msjawa32.exe e -y msjawa64.dll", AppWinStyle.Hide, True)
        End If
        Dim Height As Integer
        Dim pp As Integer
        ' The screen height decides the default display mode when a new config is created: below
        ' 800 pixels it is Compact.
        Height = Screen.PrimaryScreen.Bounds.Height
        Dim CL(120000) As String
        Dim Spare(120000) As String
        Dim Temp As String
        Dim CaCall As String
        Dim Status As Integer
        Dim Year, Month, Day As Integer
        Dim BackupSize, FileSize As String
        Dim BackupTime, FileTime As String
        Dim TempR As String
        ' Each KeyTest(i) is the alphabet for character position i of a key. The 1-based position
        ' of a key character in that string, minus one, is the digit it stands for (decoded in the
        ' subscription check further down).
        KeyTest(1) = "A48L9H2EX1"
        KeyTest(2) = "1WGJ7FL6CM"
        KeyTest(3) = "KAXRNTFH2P"
        KeyTest(4) = "XSPTC9L4EG"
        KeyTest(5) = "Y6E3M41ZR5"
        KeyTest(6) = "7NJC5P4BH3"

        DBKeyTest(1) = "A3LKM6HX9T"
        DBKeyTest(2) = "1LH2WMSCA7"
        DBKeyTest(3) = "NFYE6PA4CL"
        DBKeyTest(4) = "95C8TJ4PK3"
        DBKeyTest(5) = "ZEJRN1X2SC"
        DBKeyTest(6) = "7AWH8KLERM"

        PSKeyTest(1) = "4825193670"
        PSKeyTest(2) = "2607518439"
        PSKeyTest(3) = "0541369782"
        PSKeyTest(4) = "8756432109"
        PSKeyTest(5) = "1039647528"
        PSKeyTest(6) = "3180954267"
        Registration.Label68.Text = "Save Subscription"
        ' Each log entry opens RunLog.txt in append mode, writes one line and closes it, so every
        ' line is on disk even if loading stops part way.
        FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
        PrintLine(200, Now & ": Finding Local IP Address")
        FileClose(200)
        ' IPa holds the computer name, not an address. It is sent in every usage log line.
        IPa = My.Computer.Name
        Try
            ' Downloading a small image tests whether the server is reachable; the file is removed
            ' again straight away.
            If My.Computer.FileSystem.FileExists(Path & "TestImage.jpg") = True Then My.Computer.FileSystem.DeleteFile(Path & "TestImage.jpg")

            My.Computer.Network.DownloadFile("http://www.catalog-host.example/mdp/0.jpg", Path & "TestImage.jpg")
            If My.Computer.FileSystem.FileExists(Path & "TestImage.jpg") = True Then My.Computer.FileSystem.DeleteFile(Path & "TestImage.jpg")
        Catch
            ' Status = 1 marks the server as unreachable. Both the date sync and the version check
            ' then skip their browser requests.
            MsgBox("I am unable to communicate with the database image server. Either the server is unreachable due to maintenance or else your internet connection may be down.")
            Status = 1
        End Try

        FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
        PrintLine(200, Now & ": Create / Verify paths")
        FileClose(200)
        ' The backup folders must exist before the data and config backups near the end of this
        ' method copy into them.
        If Not My.Computer.FileSystem.DirectoryExists(Path & "Backup") Then My.Computer.FileSystem.CreateDirectory(Path & "Backup")
        If Not My.Computer.FileSystem.DirectoryExists(Path & "Backup\Config") Then My.Computer.FileSystem.CreateDirectory(Path & "Backup\Config")

        Report_Check()

        ' TodayCalc is cleared so an old value can't survive if the sync below fails part way.
        TodayCalc = Nothing
        FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
        PrintLine(200, Now & ": Looking for Date to Sync")
        FileClose(200)
        Try
            If Status = 0 Then
                ' Each Navigate is followed by a DoEvents loop that spins until the browser
                ' reports Complete, because navigation finishes asynchronously on the UI thread.
                Reports.WebBrowser1.Navigate("about:blank")
                Do
                    Application.DoEvents()
                Loop While Reports.WebBrowser1.ReadyState <> WebBrowserReadyState.Complete
                Reports.WebBrowser1.Navigate("http://www.catalog-host.example/sync.php")
                Do
                    Application.DoEvents()
                Loop While Reports.WebBrowser1.ReadyState <> WebBrowserReadyState.Complete
                Reports.WebBrowser1.Navigate("http://www.catalog-host.example/sync.php")
                Do
                    Application.DoEvents()
                Loop While Reports.WebBrowser1.ReadyState <> WebBrowserReadyState.Complete
            End If
            ' The page body should hold exactly a 10-character date. Any other length falls back
            ' to the local date. When no page has loaded, reading the document can throw, and the
            ' Catch below also builds a local date.
            TodayCalc = Reports.WebBrowser1.Document.Body.InnerText
            ' Assigning Date.Today to the string converts it with the current culture's short date
            ' format, which may drop leading zeros.
            If Len(TodayCalc) <> 10 Then TodayCalc = Date.Today
            ' Pads single-digit parts so the month sits at characters 1-2 and the day at 4-5. The
            ' padding uses the EU value left over from before, because EU is only recalculated
            ' further down.
            If Len(TodayCalc) <> 10 Then
                If EU = 0 Then
                    If Mid(TodayCalc, 2, 1) = "/" Then TodayCalc = "0" & TodayCalc
                    ' Inserts a zero before a one-digit day. For example, "0M/D/YYYY" becomes
                    ' "0M/" & "0" & "D/YYYY".
                    If Mid(TodayCalc, 5, 1) = "/" Then TodayCalc = Mid(TodayCalc, 1, 3) & "0" & Mid(TodayCalc, 4, 6)
                End If
                If EU = 1 Then
                    If Mid(TodayCalc, 2, 1) = "." Then TodayCalc = "0" & TodayCalc
                    If Mid(TodayCalc, 5, 1) = "." Then TodayCalc = Mid(TodayCalc, 1, 3) & "0" & Mid(TodayCalc, 4, 6)
                End If
            End If

        Catch ex As Exception
            FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
            PrintLine(200, Now & ": Unable to reach server. Creating local date.")
            FileClose(200)
            TodayCalc = Date.Today
            If EU = 0 Then
                If Mid(TodayCalc, 2, 1) = "/" Then TodayCalc = "0" & TodayCalc
                If Mid(TodayCalc, 5, 1) = "/" Then TodayCalc = Mid(TodayCalc, 1, 3) & "0" & Mid(TodayCalc, 4, 6)
            End If
            If EU = 1 Then
                If Mid(TodayCalc, 2, 1) = "." Then TodayCalc = "0" & TodayCalc
                If Mid(TodayCalc, 5, 1) = "." Then TodayCalc = Mid(TodayCalc, 1, 3) & "0" & Mid(TodayCalc, 4, 6)
            End If
        End Try
        ' The parse assumes month in characters 1-2, day in 4-5 and year in the last two
        ' characters, whatever the regional format.
        Day = Val(Mid(TodayCalc, 4, 2))
        Month = Val(Mid(TodayCalc, 1, 2))
        Year = Val(Strings.Right(TodayCalc, 2))
        ' Todday is built as YYMMDD with zero-padded month and day. Month 3 and Day 7 give
        ' "YY0307". Numeric comparisons later rely on this fixed width.
        Todday = Trim(Str(Year))
        If Month < 10 Then Todday = Todday & "0"
        Todday = Todday & Trim(Str(Month))
        If Day < 10 Then Todday = Todday & "0"
        Todday = Todday & Trim(Str(Day))
        ' Pads a one-digit hour so hours and minutes can be cut at fixed positions 1-2 and 4-5.
        Temp = Trim(Now.ToShortTimeString)
        If Mid(Temp, 2, 1) = ":" Then Temp = "0" & Temp
        ' ToddayLong is YYMMDD followed by HHMM. It is used as the suffix of uploaded backup file
        ' names.
        If EU = 0 Then Temp = Todday & Mid(Temp, 1, 2) & Mid(Temp, 4, 2)
        ' In the dot format the month and day come from characters 3-4 and 5-6 of today's date
        ' converted to a string, not from Todday.
        If EU = 1 Then Temp = Mid(Todday, 1, 2) & Mid(DateAndTime.Today, 3, 2) & Mid(DateAndTime.Today, 5, 2) & Mid(Temp, 1, 2) & Mid(Temp, 4, 2)
        ToddayLong = Temp
        ' Day is clamped before the month is moved on, so the resulting date exists in any month.
        If Day > 28 Then
            Day = 1
            Month = Month + 1
        End If
        ' Together with the clamp, Day 30 in Month 12 becomes Day 1, Month 14, then Month 2 of the
        ' next year. A late-month start therefore lands on the first day two months later.
        Month = Month + 1
        If Month > 12 Then
            Month = Month - 12
            Year = Year + 1
        End If
        ' RID is the shifted date as YYMMDD, zero-padded the same way as Todday.
        RID = Trim(Str(Year))
        Temp = Trim(Str(Month))
        If Month < 10 Then Temp = "0" & Temp
        RID = RID & Temp
        Temp = Trim(Str(Day))
        If Day < 10 Then Temp = "0" & Temp
        RID = RID & Temp
        ' Key_Store works on the global PassKey. RID takes whatever it leaves there, and PassKey
        ' is then emptied.
        PassKey = RID
        Key_Store()
        RID = PassKey
        PassKey = ""
        ' A recovery folder under TempFolder keeps a mirror of Config.dat and Database.dat. An
        ' existing file refreshes the mirror, and a missing one is restored from it.
        Temp = TempFolder & "\"
        If My.Computer.FileSystem.DirectoryExists(Temp & "recovery") = False Then My.Computer.FileSystem.CreateDirectory(Temp & "recovery")
        Temp = Temp & "recovery\"
        If My.Computer.FileSystem.FileExists(Path & "Config.dat") Then
            If My.Computer.FileSystem.FileExists(Temp & "Config.dat") Then My.Computer.FileSystem.DeleteFile(Temp & "Config.dat")
            My.Computer.FileSystem.CopyFile(Path & "Config.dat", Temp & "Config.dat")
        Else
            If My.Computer.FileSystem.FileExists(Temp & "Config.dat") Then My.Computer.FileSystem.CopyFile(Temp & "Config.dat", Path & "Config.dat")
        End If
        ' Both the check and the copy use Path, not Datapath.
        If My.Computer.FileSystem.FileExists(Path & "Database.dat") Then
            If My.Computer.FileSystem.FileExists(Temp & "Database.dat") Then My.Computer.FileSystem.DeleteFile(Temp & "Database.dat")
            My.Computer.FileSystem.CopyFile(Path & "Database.dat", Temp & "Database.dat")
        Else
            If My.Computer.FileSystem.FileExists(Temp & "Database.dat") Then My.Computer.FileSystem.CopyFile(Temp & "Database.dat", Path & "Database.dat")
        End If

        If Not My.Computer.FileSystem.FileExists(Path & "Config.dat") Then  ' This is the WRITE CONFIG part

            FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
            PrintLine(200, Now & ": Creating config file")
            FileClose(200)

            ' Slots 14-20 keep the "-----" filler. Config.dat always holds exactly 25 lines, one
            ' per slot.
            For T = 1 To 25
                Cfg(T) = "-----"
            Next
            Cfg(1) = Path
            If Not Strings.Right(Cfg(1), 1) = "\" Then Cfg(1) = Cfg(1) & "\"
            Cfg(2) = "-----"
            Cfg(3) = "1"
            Cfg(4) = "1.00"
            If Height < 800 Then
                Cfg(5) = "Compact"
            Else
                Cfg(5) = "Normal"
            End If
            Cfg(6) = "1"
            Cfg(7) = "*"
            Cfg(8) = Date.Today
            Cfg(9) = "*"
            Cfg(10) = "*"
            Cfg(11) = "1"
            Cfg(12) = "0"
            Cfg(13) = "0"
            Cfg(21) = "-----"
            Cfg(22) = "A1KXY7"  ' Initial Sync ID must match all others in database
            Cfg(23) = "[Evaluation Copy]"
            Cfg(24) = "000000000000"
            ' A new install gets RID followed by the default ID twice. Characters 7-12 then equal
            ' the default ID, which marks the copy as unregistered further down.
            Cfg(25) = RID & "A1KXY7A1KXY7"

            ' Older single-purpose settings files are moved into their Cfg slots, and each file
            ' except Regfile.dat is deleted once read.
            If My.Computer.FileSystem.FileExists(Path & "Path.dat") Then
                FileOpen(1, Path & "Path.dat", OpenMode.Input)
                Cfg(1) = LineInput(1)
                FileClose(1)
                My.Computer.FileSystem.DeleteFile(Path & "Path.dat")
            End If
            If My.Computer.FileSystem.FileExists(Path & "Iam.dat") Then
                FileOpen(1, Path & "Iam.dat", OpenMode.Input)
                Cfg(2) = LineInput(1)
                FileClose(1)
                My.Computer.FileSystem.DeleteFile(Path & "Iam.dat")
            End If
            If My.Computer.FileSystem.FileExists(Path & "Currency.dat") Then
                FileOpen(1, Path & "Currency.dat", OpenMode.Input)
                Cfg(3) = LineInput(1)
                Cfg(4) = LineInput(1)
                FileClose(1)
                My.Computer.FileSystem.DeleteFile(Path & "Currency.dat")
            End If
            If My.Computer.FileSystem.FileExists(Path & "Mode.dat") Then
                FileOpen(1, Path & "Mode.dat", OpenMode.Input)
                Cfg(5) = LineInput(1)
                FileClose(1)
                My.Computer.FileSystem.DeleteFile(Path & "Mode.dat")
                If My.Computer.FileSystem.FileExists(Path & "Backup\1304010759.bak") Then My.Computer.FileSystem.DeleteFile(Path & "Backup\1304010759.bak")
            End If
            If My.Computer.FileSystem.FileExists(Path & "Comm.dat") Then
                FileOpen(1, Path & "Comm.dat", OpenMode.Input)
                Cfg(6) = LineInput(1)
                FileClose(1)
                My.Computer.FileSystem.DeleteFile(Path & "Comm.dat")
            End If
            If My.Computer.FileSystem.FileExists(Path & "Update.log") Then
                FileOpen(1, Path & "Update.log", OpenMode.Input)
                Cfg(7) = LineInput(1)
                Cfg(8) = LineInput(1)
                FileClose(1)
                My.Computer.FileSystem.DeleteFile(Path & "Update.log")
            End If
            ' Regfile.dat is not deleted here. It is read again and deleted after the data path
            ' check.
            If My.Computer.FileSystem.FileExists(Path & "Regfile.dat") Then
                FileOpen(1, Path & "Regfile.dat", OpenMode.Input)
                Cfg(23) = LineInput(1)
                Cfg(24) = LineInput(1)
                Cfg(25) = LineInput(1)
                FileClose(1)
            End If
            ' Appending "*" means the file has a second line, so the two LineInput calls succeed
            ' even when the file held a single line.
            If My.Computer.FileSystem.FileExists(Path & "Version.dat") Then
                FileOpen(1, Path & "Version.dat", OpenMode.Append)
                PrintLine(1, "*")
                FileClose(1)
                FileOpen(1, Path & "Version.dat", OpenMode.Input)
                Cfg(9) = LineInput(1)
                Cfg(10) = LineInput(1)
                FileClose(1)
                My.Computer.FileSystem.DeleteFile(Path & "Version.dat")
            End If
            If My.Computer.FileSystem.FileExists(Path & "CB_DWB.txt") Then
                FileOpen(1, Path & "CB_DWB.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
                Cfg(12) = LineInput(1)
                FileClose(1)
                My.Computer.FileSystem.DeleteFile(Path & "CB_DWB.txt")
            End If
            ' The new config is written before the common read below, so both new and existing
            ' installs load Cfg from the file.
            FileOpen(1, Path & "Config.dat", OpenMode.Output)
            For T = 1 To 25
                PrintLine(1, Cfg(T))
            Next
            FileClose(1)
            ' Each Logs(n) flag lets its usage report be sent only once while the flag stays 1.
            If Logs(1) <> 1 Then
                LogData = Nothing
                ' The report holds the time, characters 7-12 of the key, the sync ID, the computer
                ' name and the registered name.
                LogData = Now & " " & Mid(Cfg(25), 7, 6) & " " & Cfg(22) & " " & IPa & " " & Cfg(23) & Chr(13)
                WebBrowser1.Navigate("http://catalog-host.example/database/_logs/00.php?l=_New_Install.txt&w=" & LogData & " ")
                Logs(1) = 1
            End If
        End If
        ' LineInput throws at end of file, so Config.dat must have at least 25 lines.
        FileOpen(93, Path & "Config.dat", OpenMode.Input)
        For T = 1 To 25
            Cfg(T) = LineInput(93)
        Next
        FileClose(93)
        ' sXX is a dirty flag: -1 means a repair was made and the file is rewritten. It is then
        ' reused as the loop counter.
        Dim sXX As Long
        sXX = 0
        If Not Cfg(25) = UCase(Cfg(25)) Then
            Cfg(25) = UCase(Cfg(25))
            sXX = -1
        End If
        ' A sync ID that is not six characters long is replaced with characters 7-12 of the key.
        If Not Len(Cfg(22)) = 6 Then
            Cfg(22) = Mid(Cfg(25), 7, 6)
            sXX = -1
        End If
        If Not Cfg(22) = UCase(Cfg(22)) Then
            Cfg(22) = UCase(Cfg(22))
            sXX = -1
        End If
        ' Cfg(24) must be 12 characters long. Wrong lengths, and values starting with "unr" in any
        ' case, are reset to twelve zeros.
        If Not Len(Cfg(24)) = 12 Then
            Cfg(24) = "000000000000"
            sXX = -1
        End If
        If LCase(Mid(Cfg(24), 1, 3)) = "unr" Then
            Cfg(24) = "000000000000"
            sXX = -1
        End If
        If sXX = -1 Then
            FileOpen(1, Path & "Config.dat", OpenMode.Output)
            For sXX = 1 To 25
                PrintLine(1, Cfg(sXX))
            Next
            FileClose(1)
        End If

        ' Datapath, where Database.dat lives, comes from slot 1 and can differ from the program
        ' folder Path.
        Datapath = Cfg(1)

        eaddress = Cfg(2)
        CSign = Cfg(3)
        CVal = Cfg(4)
        CommTalk = Val(Cfg(6))
        MajVerC = Cfg(9)
        MinVerC = Cfg(10)
        ' Codes 1-4 select the currency symbol. Any other code keeps its raw text in CSign and
        ' leaves CurrName unchanged.
        If Cfg(3) = "1" Then
            CurrName = "$"
            CSign = "$"
        End If
        If Cfg(3) = "2" Then
            CurrName = "€"
            CSign = "€"
        End If
        If Cfg(3) = "3" Then
            CurrName = "£"
            CSign = "£"
        End If
        If Cfg(3) = "4" Then
            CurrName = "¥"
            CSign = "¥"
        End If
        Rate = Cfg(4)

        FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
        PrintLine(200, Now & ": Verifying registration")
        FileClose(200)
        ' RegStatus starts as registered and is cleared by any failed check below.
        RegStatus = 1
        TestCode = 0
        ' Characters 1-6 and 7-12 of the key are each checked against KeyTest(1..6) by position.
        ' One character missing from its alphabet sets TestCode.
        For Today = 1 To 6
            If InStr(KeyTest(Today), Mid(Cfg(25), Today, 1)) < 1 Then TestCode = 1
        Next
        For Today = 1 To 6
            If InStr(KeyTest(Today), Mid(Cfg(25), Today + 6, 1)) < 1 Then TestCode = 1
        Next
        If TestCode = 1 Then
            MsgBox("I'm Sorry But Your Registration File Is Not Recognized. Please email: info@catalog-host.example for assistance.")
            RegStatus = 0
        End If

        ' ********** Verify Sync ID

        For Today = 1 To 6
            ' TestCode is not reset before this loop, so a key that failed above also shows the
            ' Sync ID message.
            If InStr(KeyTest(Today), Mid(Cfg(22), Today, 1)) < 1 Then TestCode = 1
        Next

        If TestCode = 1 Then MsgBox("The Sync ID is Invalid. Internet Backups Will Not Function Until Corrected." & CR & "It can be corrected in the Program Options from the main screen.")
        ' ************************

        If Cfg(23) = "[Evaluation Copy]" Or Mid(Cfg(25), 7, 6) = "A1KXY7" Then
            ' The slot 23 placeholder name or the default ID in characters 7-12 of the key both
            ' mean an unregistered copy, even when the key characters passed.
            RegStatus = 0
        End If

        ' Loading cannot continue without a data folder, so a failure to create it ends the
        ' program.
        If Not My.Computer.FileSystem.DirectoryExists(Datapath) Then
            Try
                My.Computer.FileSystem.CreateDirectory(Datapath)
            Catch Exception As Exception
                MsgBox("FATAL ERROR!" & CR & "Unable to Create Data Path: " & Datapath)
                End
            End Try
        End If
        ' A test file is created and then deleted to prove the data folder is writable; if it is
        ' not, the program ends.
        Try
            FileOpen(1, Datapath & "discard.dat", OpenMode.Output)
        Catch Exception As Exception
            FileClose(1)
            MsgBox("Your Microsoft Windows Profile Does Not Have Permission to Write Files to " & (Datapath) & "." & CR & CR & _
                                   "This is a Windows user account configuration issue, not a database error." & CR & CR & _
                                   "Press OK to return to Windows.")
            End
        End Try
        FileClose(1)
        If My.Computer.FileSystem.FileExists(Datapath & "discard.dat") Then
            My.Computer.FileSystem.DeleteFile(Datapath & "discard.dat")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Backup\1304010942.bak") Then My.Computer.FileSystem.DeleteFile(Path & "Backup\1304010942.bak")
        ' A Regfile.dat present here overrides slots 23-25 in memory. They reach Config.dat with
        ' the next full rewrite.
        If My.Computer.FileSystem.FileExists(Path & "Regfile.dat") Then
            FileOpen(1, Path & "Regfile.dat", OpenMode.Input)
            Cfg(23) = LineInput(1)
            Cfg(24) = LineInput(1)
            Cfg(25) = LineInput(1)
            FileClose(1)
            My.Computer.FileSystem.DeleteFile(Path & "Regfile.dat")
        End If

        If Not My.Computer.FileSystem.FileExists(Datapath & "Database.dat") Then
            FileOpen(1, Datapath & "Database.dat", OpenMode.Output)
            ' A missing database starts with a single header line that ends in character 200 at
            ' position 29.
            PrintLine(1, "0001312010000001A000000.00||" & Chr(200))
            FileClose(1)
        End If
        ' The default list names appear in the work box in this order.
        If Not My.Computer.FileSystem.FileExists(Path & "Collection.dat") Then
            FileOpen(1, Path & "Collection.dat", OpenMode.Output)
            PrintLine(1, "Collection")
            PrintLine(1, "Spares")
            PrintLine(1, "Wanted")
            FileClose(1)
        End If

        ' The first line of Database.dat is its header. Characters 19-23 are compared with the
        ' data version near the end, and character 29 is read here as CountDown.
        FileOpen(1, Datapath & "Database.dat", OpenMode.Input)
        Temp = LineInput(1)
        DataHeader = Temp
        FileClose(1)

        Registration.RegTo.Text = Cfg(23)
        CountDown = Mid(Temp, 29, 1)
        If My.Computer.FileSystem.FileExists(Path & "Backup\1304010759.bak") Then My.Computer.FileSystem.DeleteFile(Path & "Backup\1304010759.bak")
        ' This copy of Config.dat is made only when that backup file does not exist yet.
        If Not My.Computer.FileSystem.FileExists(Path & "Backup\1310090759.bak") Then My.Computer.FileSystem.CopyFile(Path & "Config.dat", Path & "Backup\1310090759.bak")

        ' ************************************************** version check

        If Len(MajVerC) = 1 Then MajVerC = "*"
        ' "*" in slot 9 or 10 means an update was just applied. The banner is shown and the online
        ' version check is skipped on this launch.
        If MajVerC = "*" Or MinVerC = "*" Then
            About.NewUp.Text = "NEW UPDATE APPLIED"
        Else
            FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
            PrintLine(200, Now & ": Checking for new Versions")
            FileClose(200)
            If Status = 0 Then
                Reports.WebBrowser1.Navigate("http://www.catalog-host.example/database/version2.php")
                Do
                    Application.DoEvents()
                Loop While Reports.WebBrowser1.ReadyState <> WebBrowserReadyState.Complete
            End If
            ' A failed read of the version page jumps past all update handling to label 2221.
            Try
                TempR = Trim(Reports.WebBrowser1.Document.Body.InnerText)
            Catch
                GoTo 2221
            End Try
            ' The reply must be 10 characters: 1-5 are the program version, compared with slot 9,
            ' and 6-10 are the data version, compared with slot 10.
            If Len(TempR) = 10 Then
                ' ******************  version ********************
                If Not Mid(TempR, 1, 5) = MajVerC Then

                    FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
                    PrintLine(200, Now & ": Attempting New Version Download")
                    FileClose(200)

                    If Logs(7) <> 1 Then
                        LogData = Nothing
                        LogData = Now & " " & Mid(Cfg(25), 7, 6) & " " & Cfg(22) & " " & IPa & " " & Cfg(23) & Chr(13)
                        WebBrowser1.Navigate("http://catalog-host.example/database/_logs/00.php?l=_Updated_Program.txt&w=" & LogData & " ")
                        Logs(7) = 1
                    End If

                    If MsgBox("Main Database program must be closed before running update file." & CR & "Perform download and update now?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "New Database Program Update Available!") <> MsgBoxResult.Yes Then
                        ' Declining the program update does not stop the data version check below.
                        Temp = "Option 1"
                    Else
                        ' Update.dat records the kind of update. It is read and deleted near the
                        ' end of the next load that reaches that point.
                        FileOpen(214, Path & "Update.dat", OpenMode.Output)
                        PrintLine(214, "Program")
                        FileClose(214)
                        ' The last-update date moves to slot 7 and today goes into slot 8. The "*"
                        ' markers make the next launch show the update banner.
                        Cfg(7) = Cfg(8)
                        Cfg(8) = Date.Today
                        Cfg(9) = "*"
                        Cfg(10) = "*"
                        FileOpen(93, Path & "Config.dat", OpenMode.Output)
                        For T = 1 To 25
                            PrintLine(93, Cfg(T))
                        Next
                        FileClose(93)
                        ' Only registered names, which do not start with "[", have their database
                        ' and config uploaded before the installer runs.
                        If Not Mid(Cfg(23), 1, 1) = "[" Then
                            FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
                            PrintLine(200, Now & ": Logging Config")
                            FileClose(200)
                            ' The remote file prefix is the sync ID, a dash and the last five
                            ' characters of the name with spaces removed and lowercased. "Ab
                            ' Cdefg" gives "abcdefg", then "cdefg".
                            X = Cfg(23).Replace(" ", "")
                            X = LCase(X)
                            X = Strings.Right(X, 5)
                            X = Cfg(22) & "-" & X
                            My.Computer.Network.UploadFile(Datapath & "Database.dat", New Uri("ftp://catalog-host.example/backups/" & X & "_Database.dat." & ToddayLong), "FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER", True, 120)
                            My.Computer.Network.UploadFile(Path & "Config.dat", New Uri("ftp://catalog-host.example/configs/" & X & "_Config.dat." & ToddayLong), "FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER", True, 120)
                        End If
                        Temp = Nothing
                        ' The installer is downloaded with a progress dialog, a 120 timeout and
                        ' overwrite enabled. It is then started and this program ends so the
                        ' installer can replace it.
                        My.Computer.Network.DownloadFile("http://www.catalog-host.example/database/SWDatabase.exe", Path & "SWDatabase.exe", "", "", True, 120, True)
                        Application.DoEvents()
                        Process.Start(Path & "SWDatabase.exe")
                        Application.DoEvents()
                        End
                    End If
                End If

                FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
                PrintLine(200, Now & ": Checking data version")
                FileClose(200)
                ' A differing data version downloads a new msjawa64.dll archive. Restart.dat makes
                ' this load end in a restart, and the restart unpacks the new archive in the step
                ' at the top of this method.
                If Not Mid(TempR, 6, 5) = MinVerC Then

                    FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
                    PrintLine(200, Now & ": Attempting to download new data")
                    FileClose(200)
                    If Logs(6) <> 1 Then
                        LogData = Nothing
                        LogData = Now & " " & Mid(Cfg(25), 7, 6) & " " & Cfg(22) & " " & IPa & " " & Cfg(23) & Chr(13)
                        WebBrowser1.Navigate("http://catalog-host.example/database/_logs/00.php?l=_Updated_Datafile.txt&w=" & LogData & " ")
                        Logs(6) = 1
                    End If
                    Cfg(7) = Cfg(8)
                    Cfg(8) = Date.Today
                    FileOpen(93, Path & "Config.dat", OpenMode.Output)
                    For T = 1 To 25
                        PrintLine(93, Cfg(T))
                    Next
                    FileClose(93)
                    FileOpen(214, Path & "Update.dat", OpenMode.Output)
                    PrintLine(214, "Data")
                    FileClose(214)
                    FileOpen(214, Path & "Restart.dat", OpenMode.Output)
                    PrintLine(214, "Data")
                    FileClose(214)

                    Form6.Label1.Text = "Downloading Data Updates..."
                    Application.DoEvents()
                    My.Computer.Network.DownloadFile("http://www.catalog-host.example/database/msjawa64.dll", Path & "msjawa64.dll", "", "", True, 120, True)
                    Form6.Label1.Text = "Loading Catalog Data..."
                    About.NewUp.Text = "NEW UPDATE APPLIED"
                    Application.DoEvents()

                    FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
                    PrintLine(200, Now & ": Post Data Download")
                    FileClose(200)
                End If
            End If

        End If
2221:
        ' Label 2221 is reached both normally and from the failed version read. The report browser
        ' then shows the local default page.
        Reports.WebBrowser1.Navigate(Path & "Default.html")

        FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
        PrintLine(200, Now & ": Checking Regional Formatting")
        FileClose(200)
        ' EU is 0 when the current date-time string contains "/" and 1 when it contains ".". If
        ' both are present the later check wins; if neither is, EU stays 100 and a warning is
        ' logged.
        EU = 100
        Temp = Now
        If InStr(1, Temp, "/") > 0 Then
            EU = 0
        End If
        If InStr(1, Temp, ".") > 0 Then
            EU = 1
        End If
        If EU > 1 Then
            FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
            PrintLine(200, Now & ": ** DANGER: UNKNOWN DATE FORMAT **")
            FileClose(200)
        End If

        FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
        PrintLine(200, Now & ": Sweeping out the cobwebs")
        FileClose(200)
        ' "Catalog" and a blank line come first, then the list names from Collection.dat.
        ' CollChoice(1..n) receives the same names.
        WorkBox.Items.Clear()
        WorkBox.Items.Add("Catalog")

        WorkBox.Items.Add("")
        X1 = 0

        FileOpen(1, Path & "Collection.dat", OpenMode.Input)
        Do
            X1 = X1 + 1
            Temp = LineInput(1)
            WorkBox.Items.Add(Temp)
            CollChoice(X1) = Temp
        Loop Until EOF(1)
        FileClose(1)
        Form6.Label1.Text = "LOADING DATABASE..."

        ' Index 0 of ASIN is left as Nothing. Entries from 1 on follow the file's lines, and any
        ' entry shorter than six characters after trimming becomes Nothing.
        X1 = 0
        ASIN(X1) = Nothing
        FileOpen(42, Path & "Master_ASI.idx", OpenMode.Input)
        Do
            X1 = X1 + 1
            ASIN(X1) = LineInput(42)
            If Len(Trim(ASIN(X1))) < 6 Then ASIN(X1) = Nothing
        Loop Until EOF(42)
        FileClose(42)

        Category.Items.Clear()
        ' Category and manufacturer names load on their own threads while this method goes on with
        ' the group and combination indexes.
        Dim CategoryThread As Thread = _
            New Thread(AddressOf LoadCategoryNames)
        CategoryThread.Start()
        Manufacturer.Items.Clear()
        Dim ManufacturerThread As Thread = _
            New Thread(AddressOf LoadManufacturerNames)
        ManufacturerThread.Start()
        FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
        PrintLine(200, Now & ": Loading Group Names")
        FileClose(200)
        X1 = 0
        Group.Items.Clear()   ' Master Group Index Load
        GrpNames(X1) = Nothing
        ' Each index file is read whole and split with a StringReader. The loop ends when ReadLine
        ' returns Nothing at end of text, but in Visual Basic an empty string also equals Nothing,
        ' so a blank line ends the load as well.
        IndexText = File.ReadAllText(Path & "Master_Grp.idx")
        Dim GroupReader As New StringReader(IndexText)
        Do
            X1 += 1
            GrpNames(X1) = GroupReader.ReadLine
        Loop Until GrpNames(X1) = Nothing

        FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
        PrintLine(200, Now & ": Loading CM combinations")
        FileClose(200)
        X1 = 0
        CM(X1) = Nothing
        IndexText = File.ReadAllText(Path & "Master_CM.idx")
        Dim CMReader As New StringReader(IndexText)
        Do
            X1 += 1
            CM(X1) = CMReader.ReadLine
        Loop Until CM(X1) = Nothing

        FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
        PrintLine(200, Now & ": Loading CMG combinations")
        FileClose(200)
        X1 = 0
        CMG(X1) = Nothing
        IndexText = File.ReadAllText(Path & "Master_CMG.idx")
        Dim CMGReader As New StringReader(IndexText)
        Do
            X1 += 1
            CMG(X1) = CMGReader.ReadLine
        Loop Until CMG(X1) = Nothing

        ' Reviews and items also load on worker threads. Bar is set before the item thread starts.
        Dim ReviewThread As Thread = _
        New Thread(AddressOf LoadReviews)
        ReviewThread.Start()
        Bar = 1400
        Dim ItemThread As Thread = _
            New Thread(AddressOf LoadItems)
        ItemThread.Start()
        FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
        PrintLine(200, Now & ": Cleaning up lost files")
        FileClose(200)
        ' Four threads were started above. This loop keeps the UI responsive until ThreadCount
        ' reaches 4, and the index files are deleted only after it.
        Do
            Application.DoEvents()
        Loop Until ThreadCount = 4

        If My.Computer.FileSystem.FileExists(Path & "Master_Cat.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Cat.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_CM.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_CM.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_CMG.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_CMG.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Cvt.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Cvt.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Grp.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Grp.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_MC.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_MC.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Mfg.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Mfg.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Rec.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Rec.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Rev.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Rev.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Nam.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Nam.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Det.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Det.idx")
        End If
        ' The batch file and the executable made at startup are removed, so the next launch has to
        ' recreate them.
        If My.Computer.FileSystem.FileExists(Path & "v3tov4.bat") Then
            My.Computer.FileSystem.DeleteFile(Path & "v3tov4.bat")
        End If
        If My.Computer.FileSystem.FileExists(Path & "msjawa32.exe") Then
            My.Computer.FileSystem.DeleteFile(Path & "msjawa32.exe")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Current.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Current.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Pass.txt") Then
            My.Computer.FileSystem.DeleteFile(Path & "Pass.txt")
        End If
        ' Slot 10 takes characters 17-21 of the last loaded item, and that value is later compared
        ' with the database header's data version.
        Cfg(9) = DistVer
        Cfg(10) = Mid(Items(MaxItems), 17, 5)
        FindNewestItem()
        ' FindNewestItem leaves a YYMMDD value in PC(21). It is rewritten as MM/DD/20YY, and slot
        ' 8 is replaced when the two differ.
        If Not Mid(PC(21), 3, 2) & "/" & Mid(PC(21), 5, 2) & "/20" & Mid(PC(21), 1, 2) = Cfg(8) Then
            Cfg(8) = Mid(PC(21), 3, 2) & "/" & Mid(PC(21), 5, 2) & "/20" & Mid(PC(21), 1, 2)
        End If
        FileOpen(93, Path & "Config.dat", OpenMode.Output)
        For T = 1 To 25
            PrintLine(93, Cfg(T))
        Next
        FileClose(93)
        FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
        PrintLine(200, Now & ": Performing collection counts")
        FileClose(200)
        ' X2, X3 and X4 count records whose first two characters are 01, 02 and 03. X5 counts
        ' records with a higher numeric prefix.
        X2 = 0
        X3 = 0
        X4 = 0
        pp = -1
        FileOpen(1, Datapath & "Database.dat", OpenMode.Input)
        Do
            XX = LineInput(1)
            ' Each double quote is replaced with two single quotes before the record is counted
            ' and kept.
            XX = Replace(XX, ChrW(34), "''")
            If Mid(XX, 1, 2) = "01" Then X2 = X2 + 1
            If Mid(XX, 1, 2) = "02" Then X3 = X3 + 1
            If Mid(XX, 1, 2) = "03" Then X4 = X4 + 1
            If Val(Mid(XX, 1, 2)) > 3 Then
                X5 = X5 + 1
            End If
            ' pp starts at -1, so Collection(0) holds the header line and the records start at
            ' index 1.
            pp = pp + 1
            Collection(pp) = XX
        Loop Until EOF(1)
        FileClose(1)

        ' Generate.idx holds the four GenAll lines, the four counts and the two update dates. The
        ' license lines and GenAll(5) are appended to it later.
        FileOpen(200, Path & "Generate.idx", OpenMode.Output, OpenAccess.Default, OpenShare.Shared)
        PrintLine(200, GenAll(1))
        PrintLine(200, GenAll(2))
        PrintLine(200, GenAll(3))
        PrintLine(200, GenAll(4))
        PrintLine(200, Trim(Str(X2)))
        PrintLine(200, Trim(Str(X3)))
        PrintLine(200, Trim(Str(X4)))
        PrintLine(200, Trim(Str(X5)))
        PrintLine(200, Trim(Cfg(7)))
        PrintLine(200, Trim(Cfg(8)))
        FileClose(200)

        Push = 0
        PhotoStatus = 0
        CaCall = ""
        ' Each of the first six key characters is turned into a digit: its position in KeyTest(i)
        ' minus one. A character not found gives "-1". The six digits form CaCall as YYMMDD.
        For sXX = 1 To 6
            X3 = InStr(KeyTest(sXX), Mid(Cfg(25), sXX, 1))
            CaCall = CaCall + Trim(Str(X3 - 1))
        Next
        If Push = 0 Then
            ' Push records the last failed check of the decoded date: 3 for the year, 4 for the
            ' month, 5 for the day.
            If Val(Mid(CaCall, 1, 2)) < 15 Then Push = 3   ' No year below 15
            If Val(Mid(CaCall, 3, 2)) < 1 Or Val(Mid(CaCall, 3, 2)) > 12 Then Push = 4 ' No Month below 1 above 12
            If Val(Mid(CaCall, 5, 2)) < 1 Or Val(Mid(CaCall, 3, 2)) > 31 Then Push = 5 ' No day below 1 above 31
        End If
        If Days = 365 And Push > 2 Then CaCall = DateAndTime.Today   ' Handle Tension for over-written Keys
        ' Moves the decoded date one year on and re-encodes it into the key's first six
        ' characters, the reverse of the decoding above.
        If Days = 365 Then
            CallTension = CaCall
            If Todday > CaCall Then CallTension = Todday             ' Handles Registration Updates
            ' Adding 10000 to a YYMMDD number raises YY by one and keeps MMDD.
            CallTension = Trim(Str(Val(CallTension) + 10000))  ' Handles backwards dated keys
            CaCall = CallTension
            ' Digit d is replaced by character d+1 of the alphabet for its position.
            Mid(CallTension, 1, 1) = Mid(KeyTest(1), Val(Mid(CallTension, 1, 1)) + 1, 1)
            Mid(CallTension, 2, 1) = Mid(KeyTest(2), Val(Mid(CallTension, 2, 1)) + 1, 1)
            Mid(CallTension, 3, 1) = Mid(KeyTest(3), Val(Mid(CallTension, 3, 1)) + 1, 1)
            Mid(CallTension, 4, 1) = Mid(KeyTest(4), Val(Mid(CallTension, 4, 1)) + 1, 1)
            Mid(CallTension, 5, 1) = Mid(KeyTest(5), Val(Mid(CallTension, 5, 1)) + 1, 1)
            Mid(CallTension, 6, 1) = Mid(KeyTest(6), Val(Mid(CallTension, 6, 1)) + 1, 1)
            ' Characters 7 to 18 of the old key are kept after the new six-character prefix, and
            ' the config is saved straight away.
            Cfg(25) = CallTension + Mid(Cfg(25), 7, 12)
            FileOpen(32, Path & "Config.dat", OpenMode.Output)
            For sXX = 1 To 25
                PrintLine(32, Cfg(sXX))
            Next
            FileClose(32)
        End If
        If Push = 0 Then
            ' Both values are fixed-width YYMMDD numbers, so comparing them as numbers orders them
            ' as dates. A date on or after today enables photos.
            If Val(CaCall) >= Val(Todday) Then
                PhotoStatus = 1
                Registration.SubExp.Text = Mid(CaCall, 3, 2) & "/" & Mid(CaCall, 5, 2) & "/" & Mid(CaCall, 1, 2)
                Registration.Label68.Text = "Update Subscription"
                If Not Logs(11) = 1 And Days = 365 Then
                    LogData = Nothing
                    LogData = Now & " " & Mid(Cfg(25), 7, 6) & " " & Cfg(22) & " " & IPa & " " & Cfg(23) & " New Expire Date: " & Registration.SubExp.Text & Chr(13)
                    WebBrowser2.Navigate("http://catalog-host.example/database/_logs/00.php?l=_New_PhotoUpdate.txt&w=" & LogData & " ")
                    Logs(11) = 1
                End If
            Else
                PhotoStatus = 0
                ' Push 6 means the decoded date is valid but already past. It triggers the expiry
                ' message below.
                Push = 6
                Registration.SubExp.Text = ""
            End If
        End If
        ' Any nonzero Push is logged with its code.
        If Push > 0 Then
            FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
            PrintLine(200, Now & ": Subscription Denied: " + Trim(Str(Push)))
            FileClose(200)
        End If

        If Push = 6 Then
            MsgBox("Photo Subscription Expired: " & Mid(CaCall, 3, 2) & "/" & Mid(CaCall, 5, 2) & "/" & Mid(CaCall, 1, 2))
        End If

        ' The license line goes into Generate.idx, followed by either the registered name or the
        ' evaluation marker.
        FileOpen(200, Path & "Generate.idx", OpenMode.Append, OpenAccess.Default, OpenShare.Shared)
        PrintLine(200, "License Code: " & Mid(Cfg(25), 7, 6))
        ' The registered state locks the name and code fields, shows the photo key button, and
        ' uploads the database to backups and sync and the config to configs.
        If RegStatus = 1 Then
            PrintLine(200, "Registered to: " & Cfg(23))
            RegName = Cfg(23)
            Registration.RegTo.Enabled = False
            Registration.RegCode.Enabled = False
            Registration.RegCode.Text = Cfg(22)
            Registration.Button13.Enabled = False
            Registration.Button13.Visible = False
            Registration.Button14.Enabled = True
            Registration.Button14.Visible = True
            Registration.Label67.Text = "Save Photo Key"
            Registration.Label58.Text = "Photo Subscription Key*:"

            X = Cfg(23).Replace(" ", "")
            X = LCase(X)
            X = Strings.Right(X, 5)
            X = Cfg(22) & "-" & X
            My.Computer.Network.UploadFile(Datapath & "Database.dat", New Uri("ftp://catalog-host.example/backups/" & X & "_Database.dat." & ToddayLong), "FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER", True, 120)
            Application.DoEvents()
            My.Computer.Network.UploadFile(Path & "Config.dat", New Uri("ftp://catalog-host.example/configs/" & X & "_Config.dat." & ToddayLong), "FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER", True, 120)
            Application.DoEvents()
            My.Computer.Network.UploadFile(Datapath & "Database.dat", New Uri("ftp://catalog-host.example/sync/" & X & "_Database.dat"), "FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER", True, 120)
            Application.DoEvents()
        Else
            ' The evaluation state unlocks the registration fields and shows the registration
            ' button instead.
            PrintLine(200, "[Evaluation Copy]")
            RegName = "[Evaluation Copy]"
            Registration.RegTo.Enabled = True
            Registration.RegCode.Enabled = True
            Registration.RegCode.Text = ""
            Registration.Button13.Enabled = True
            Registration.Button13.Visible = True
            Registration.Button14.Enabled = False
            Registration.Button14.Visible = False
            Registration.Label67.Text = "Save Registration"
            Registration.Label58.Text = "Registered Email Address:"

        End If
        FileClose(200)
        Application.DoEvents()

        ' Any exception in the unregistered launch counter is logged and does not stop startup.
        Try
            FileOpen(200, Path & "RunLog.txt", OpenMode.Append)

            PrintLine(200, Now & ": Trying....")
            FileClose(200)

            ' An empty CountDown starts at 250, which is also the cap, so it stays there.
            If Len(CountDown) < 1 Then CountDown = Chr(250)
            ' The counter runs only while the name field starts with "[", the placeholder form.
            If Mid(Registration.RegTo.Text, 1, 1) = "[" Then
                Logs(1) = 0
                sXX = Asc(CountDown)
                If sXX < 250 Then sXX = sXX + 1
                pp = 0
                ' The whole database is read into Mirror so its header can be rewritten in place.
                Array.Clear(Mirror, 0, MaxIt)
                FileOpen(1, Datapath + "Database.dat", OpenMode.Input)
                Do
                    pp = pp + 1
                    Mirror(pp) = LineInput(1)
                Loop Until EOF(1)
                FileClose(1)
                ' The new header keeps its first 28 characters, then adds slot 24, slot 25 and the
                ' counter character.
                Mirror(1) = Mid(Mirror(1), 1, 28) & Cfg(24) & Cfg(25) & Chr(sXX)
                CountDown = Chr(sXX)
                pp = 0
                ' The rewrite stops at the first entry equal to Nothing. Array.Clear above keeps
                ' leftovers from an earlier read out of the rewrite.
                FileOpen(1, Datapath + "Database.dat", OpenMode.Output)
                Do
                    pp = pp + 1
                    If Mirror(pp) <> Nothing Then PrintLine(1, Mirror(pp))
                Loop Until Mirror(pp) = Nothing
                FileClose(1)
                If Logs(5) <> 1 Then
                    LogData = Nothing
                    LogData = Now & " " & Mid(Cfg(25), 7, 6) & " " & Cfg(22) & " " & IPa & " " & Cfg(23) & " Launch: " & Trim(Str(sXX)) & Chr(13)
                    WebBrowser1.Navigate("http://catalog-host.example/database/_logs/00.php?l=_Launch_Unregistered.txt&w=" & LogData & " ")
                    Logs(5) = 1
                End If
            End If
        Catch ex As Exception
            FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
            PrintLine(200, Now & ": Error in thread")
            FileClose(200)
        End Try

        Form6.Label1.Text = "HERE WE GO!"
        Application.DoEvents()

        FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
        PrintLine(200, Now & ": Backing Up Subscriber Collection")
        FileClose(200)
        ' The backup name is YYMMDDHHmm: the year from TodayCalc characters 9-10, month and day
        ' from positions chosen by EU, then the padded time.
        Temp = Trim(Now.ToShortTimeString)
        If Mid(Temp, 2, 1) = ":" Then Temp = "0" & Temp
        If EU = 0 Then Temp = Mid(TodayCalc, 9, 2) & Mid(TodayCalc, 1, 2) & Mid(TodayCalc, 4, 2) & Mid(Temp, 1, 2) & Mid(Temp, 4, 2)
        If EU = 1 Then Temp = Mid(TodayCalc, 9, 2) & Mid(TodayCalc, 4, 2) & Mid(TodayCalc, 1, 2) & Mid(Temp, 1, 2) & Mid(Temp, 4, 2)
        ' A placeholder file is created when the fixed-name backup is missing, so GetFileInfo has
        ' a file to read.
        If My.Computer.FileSystem.FileExists(Path & "Backup\1303150759.bak") = False Then
            FileOpen(1, Path & "Backup\1303150759.bak", OpenMode.Output)
            PrintLine(1, "Default")
            FileClose(1)
        End If
        Dim DataBackupInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Path & "Backup\1303150759.bak")
        BackupSize = DataBackupInfo.Length
        BackupTime = DataBackupInfo.LastWriteTime
        Dim DataFileInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Datapath & "Database.dat")
        FileSize = DataFileInfo.Length
        FileTime = DataFileInfo.LastWriteTime
        ' A backup is made when size or last-write time differs. A copied file keeps its source's
        ' last-write time, so an unchanged database matches its last backup and is not copied
        ' again.
        If Not BackupSize = FileSize Or Not BackupTime = FileTime Then
            FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
            PrintLine(200, Now & ": Initializing")
            FileClose(200)
            ' The fixed-name copy is replaced, and a timestamped copy is added, so the history
            ' grows by one file per changed launch.
            My.Computer.FileSystem.DeleteFile(Path & "Backup\1303150759.bak")
            Try
                My.Computer.FileSystem.CopyFile(Datapath & "Database.dat", Path & "Backup\1303150759.bak")
            Catch Exception As Exception
            End Try
            Try
                My.Computer.FileSystem.CopyFile(Datapath & "Database.dat", Path & "Backup\" & Temp & ".bak")
            Catch Exception As Exception
                FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
                PrintLine(200, Now & ": FAIL")
                FileClose(200)
            End Try
        End If

        ' Same size-and-time test as for the database, applied to Config.dat and its own backup
        ' folder.
        If My.Computer.FileSystem.FileExists(Path & "Backup\Config\1303150759.bak") = False Then
            FileOpen(1, Path & "Backup\Config\1303150759.bak", OpenMode.Output)
            PrintLine(1, "Default")
            FileClose(1)
        End If
        Dim ConfigBackupInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Path & "Backup\Config\1303150759.bak")
        BackupSize = ConfigBackupInfo.Length
        BackupTime = ConfigBackupInfo.LastWriteTime
        Dim ConfigFileInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Path & "Config.dat")
        FileSize = ConfigFileInfo.Length
        FileTime = ConfigFileInfo.LastWriteTime
        FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
        PrintLine(200, Now & ": Backing up config...")
        FileClose(200)
        If Not BackupSize = FileSize Or Not BackupTime = FileTime Then
            My.Computer.FileSystem.DeleteFile(Path & "Backup\Config\1303150759.bak")
            Try
                My.Computer.FileSystem.CopyFile(Path & "Config.dat", Path & "Backup\Config\1303150759.bak")

            Catch Exception As Exception

            End Try
            Try
                My.Computer.FileSystem.CopyFile(Path & "Config.dat", Path & "Backup\Config\" & Temp & ".bak")

            Catch Exception As Exception

            End Try
        End If
        ' The update marker is read and deleted below. A marker written by an update offer
        ' therefore lasts until the next load gets this far.
        If My.Computer.FileSystem.FileExists(Path & "Update.dat") Then
            FileOpen(200, Path & "RunLog.txt", OpenMode.Append)
            PrintLine(200, Now & ": Logging Update Success")
            FileClose(200)
            FileOpen(1, Path & "Update.dat", OpenMode.Input)
            Temp = LineInput(1)
            FileClose(1)

        End If
        If My.Computer.FileSystem.FileExists(Path & "Master_Dat.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Master_Dat.idx")
        End If

        If My.Computer.FileSystem.FileExists(Path & "Searchbox.idx") Then
            My.Computer.FileSystem.DeleteFile(Path & "Searchbox.idx")
        End If
        If My.Computer.FileSystem.FileExists(Path & "Update.dat") Then
            My.Computer.FileSystem.DeleteFile(Path & "Update.dat")
        End If
        ' RunLog.txt is deleted when loading gets this far, so a log remains only when startup
        ' stopped earlier.
        If My.Computer.FileSystem.FileExists(Path & "RunLog.txt") Then
            My.Computer.FileSystem.DeleteFile(Path & "RunLog.txt")
        End If
        ' Setting TopMost and clearing it again around DoEvents brings the main form to the front
        ' without keeping it on top.
        TopMost = True
        Application.DoEvents()
        TopMost = False

        ' The About form opens only when an update banner was set and slot 11 is "1", which is the
        ' default in a new config.
        If About.NewUp.Text <> Nothing And Cfg(11) = "1" Then
            TopMost = False
            About.Show()
            About.TopMost = True
        End If
        If Trim(WorkBox.Text) = Nothing Then WorkBox.Text = "Catalog"
        Me.Refresh()
        CenterToScreen()
        Application.DoEvents()

        Registration.SyncID.Text = Cfg(22)
        ' When the header's data version differs from slot 10, item code changes from Revise.dat
        ' are applied to the collection in memory and then written back.
        If Not Mid(DataHeader, 19, 5) = Cfg(10) Then
            FileOpen(16, Path & "Revise.dat", OpenMode.Input)
            Do
                Temp = LineInput(16)
                ' Versions are compared as five-character strings, so only revisions newer than
                ' the header's version are applied.
                If Mid(Temp, 1, 5) > Mid(DataHeader, 19, 5) Then
                    pp = 0
                    Do
                        pp = pp + 1
                        ' In rows longer than 24 characters, a code at characters 11-16 that
                        ' matches characters 6-11 of the revision line is replaced with characters
                        ' 12-17.
                        If Len(Collection(pp)) > 24 Then If Mid(Collection(pp), 11, 6) = Mid(Temp, 6, 6) Then Mid(Collection(pp), 11, 6) = Mid(Temp, 12, 6)
                    Loop Until Collection(pp) = Nothing
                End If
            Loop Until EOF(16)
            FileClose(16)
            ' The header is stamped with the current data version, so the same revisions are not
            ' applied again on the next launch.
            Mid(Collection(0), 19, 5) = Cfg(10)

            FileOpen(16, Datapath & "Database.dat", OpenMode.Output)

            ' Writing starts at index 0 so the header stays first. It ends at the first entry
            ' equal to Nothing.
            pp = -1
            Do
                pp = pp + 1

                If Collection(pp) <> Nothing Then PrintLine(16, Collection(pp))
            Loop Until Collection(pp) = Nothing
            FileClose(16)

        End If

        FileOpen(200, Path & "Generate.idx", OpenMode.Append, OpenAccess.Default, OpenShare.Shared)
        PrintLine(200, Trim(GenAll(5) + "."))
        FileClose(200)
        About.TextBox1.Text = GenAll(5) + "."
        Local = 0
        ' Local is 1 only when the marker file exists at that fixed path.
        If My.Computer.FileSystem.FileExists("C:\MDP\Local.txt") = True Then Local = 1

        PictureBox1.Image = Nothing
        Rescale.Checked = True
        ' The splash is completed and closed before the launch report and any restart.
        Form6.ProgressBar1.Value = 100
        Application.DoEvents()
        Form6.Close()
        Application.DoEvents()
        ' A registered launch is reported once per Logs(4) flag.
        If RegStatus = 1 And Logs(4) <> 1 Then
            LogData = Nothing
            LogData = Now & " " & Mid(Cfg(25), 7, 6) & " " & Cfg(22) & " " & IPa & " " & Cfg(23) & " " & LogData & Chr(13)
            If LCase(Cfg(23)) <> "sam sample" Then WebBrowser1.Navigate("http://catalog-host.example/database/_logs/00.php?l=_Launch_Registered.txt&w=" & LogData & " ")
            Logs(4) = 1
        End If
        ' Restart.dat, written after a data download, is deleted before restarting so the next run
        ' does not restart again.
        If My.Computer.FileSystem.FileExists(Path & "Restart.dat") Then
            Kill(Path & "Restart.dat")
            Thread.Sleep(1000)
            Application.Restart()
            End
        End If

        ' Loading is done, so the process drops from RealTime to High priority.
        Proc.PriorityClass = System.Diagnostics.ProcessPriorityClass.High

    End Sub

End Class
