''' <summary>
''' Runs a licensing dialog that checks a typed database registration code and a photo subscription
''' key against character tables held on Form1. It writes the decoded results into Form1's shared
''' Cfg array, Config.dat and DB.key. On load it shows the stored licensee and code, and picks which
''' registration button is visible from Form1.RegStatus; registering the database sets that status
''' and reveals the subscription button. Both validators split a 12-character key into two
''' 6-character halves, decode them to date-like digit groups checked against Form1.Todday, then
''' report success or failure by navigating one of Form1's web browsers to a logging page. A
''' separate handler writes a local purchase page and opens it.
''' </summary>
Public Class Registration
    ''' <summary>
    ''' Holds the uppercased key as typed, captured before any field is rewritten, so both success
    ''' and failure log lines report exactly what the user entered.
    ''' </summary>
    Public SaveKey As String
    ''' <summary>
    ''' Runs on form load. Characters 7 to 12 of Cfg(25) are the code segment the registration
    ''' handler writes there, so a registered install shows its stored code. When Form1.RegStatus is
    ''' 1, the register button and its label are swapped for the subscription button and its label.
    ''' </summary>
    Private Sub AutoStart() Handles MyBase.Load
        RegTo.Text = Form1.Cfg(23)
        RegCode.Text = Mid(Form1.Cfg(25), 7, 6)
        If Form1.RegStatus = 1 Then
            Button13.Visible = False
            Label67.Visible = False
            Button14.Visible = True
            Label68.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Validates a 12-character database code. Characters 1–6 and 7–12 are each checked position by
    ''' position against Form1.DBKeyTest(1..6), and the second half is decoded to a six-digit
    ''' date-like value that must not be earlier than Form1.Todday. On success the decoded halves
    ''' are stored, files are rewritten and the UI is switched.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim CheckPos As Integer
        Dim ConvStr As String
        Dim f As Integer
        Dim FindPos As Integer
        Dim TempKeyA As String
        Dim TestLog As String

        RegCode.Text = UCase(RegCode.Text)
        SaveKey = RegCode.Text

        ' Spaces are removed before the length test, so "Al Bo" has only four counted letters and
        ' is rejected even though it is five characters long.
        TestLog = UCase(RegTo.Text)
        TestLog = TestLog.Replace(" ", "")

        If Form1.RegStatus = 1 Then
            MsgBox("Database already registered. Please contact support for assistance")
            Exit Sub
        End If

        ' Later steps splice Cfg(25) as three fixed 6-character segments, so any other length is
        ' treated as corrupt.
        If Len(Form1.Cfg(25)) <> 18 Then
            MsgBox("Corrupt configuration file. Please contact support for assistance")
            Exit Sub
        End If

        If Len(TestLog) < 5 Then
            MsgBox("Registration name is too short. Please correct and try again.")
            Exit Sub
        End If

        ' A leading "[" rejects bracketed placeholder text in place of a real name.
        If Trim(RegTo.Text) = "" Or Mid(RegTo.Text, 1, 1) = "[" Then
            MsgBox("Please fill out the ''Register To'' field and try again.")
            Exit Sub
        End If

        ' Codes of any other length skip all checks and fall through to the failure log at the
        ' end.
        If Len(RegCode.Text) = 12 Then
            ' The email checks only require an "@" and a "." somewhere in the text; these exits
            ' show a message but send no log.
            If InStr(SubKey.Text, "@") < 1 Then
                MsgBox("Registration email address is invalid. Please correct and try again")
                Exit Sub
            End If

            If InStr(SubKey.Text, ".") < 1 Then
                MsgBox("Registration email address is invalid. Please correct and try again")
                Exit Sub
            End If

            SubKey.Text = LCase(SubKey.Text)
            RegCode.Text = UCase(RegCode.Text)

            ' CheckPos stays 0 only if every character of both halves occurs in the table for its
            ' position; position f and position f+6 share DBKeyTest(f).
            CheckPos = 0
            TempKeyA = RegCode.Text
            For f = 1 To 6
                If InStr(Form1.DBKeyTest(f), Mid(TempKeyA, f, 1)) = 0 Then CheckPos = 1
            Next

            For f = 1 To 6
                If InStr(Form1.DBKeyTest(f), Mid(TempKeyA, f + 6, 1)) = 0 Then CheckPos = 1
            Next

            If CheckPos = 0 Then
                ConvStr = Nothing
                ' Each character's 1-based position in its table, minus 1, becomes a digit.
                ' Positions 3,6,1,2,2,9 give "250118", read as year 25, month 01, day 18.
                For f = 1 To 6
                    FindPos = InStr(Form1.DBKeyTest(f), Mid(TempKeyA, f + 6, 1))
                    ConvStr = ConvStr + Trim(Str(FindPos - 1))
                Next f

                ' The first two digits must be at least 15, the month 1–12 and the day 1–31. The
                ' whole six-digit number must also be numerically at least Form1.Todday, so an
                ' expired code fails.
                If Val(Mid(ConvStr, 1, 2)) < 15 Then CheckPos = 1
                If Val(Mid(ConvStr, 3, 2)) < 1 Or Val(Mid(ConvStr, 3, 2)) > 12 Then CheckPos = 1
                If Val(Mid(ConvStr, 5, 2)) < 1 Or Val(Mid(ConvStr, 5, 2)) > 31 Then CheckPos = 1
                If Val(ConvStr) < Val(Form1.Todday) Then CheckPos = 1

                If CheckPos = 0 Then
                    ConvStr = Nothing
                    ' Re-encodes the second half by taking, for each position, the character at
                    ' the same index in Form1.KeyTest(f) instead of DBKeyTest(f). The result
                    ' replaces everything after the first six characters of Cfg(24) and is also
                    ' written alone to DB.key.
                    For f = 1 To 6
                        FindPos = InStr(Form1.DBKeyTest(f), Mid(RegCode.Text, f + 6, 1))
                        ConvStr = ConvStr + Mid(Form1.KeyTest(f), FindPos, 1)
                    Next f
                    Form1.RegStatus = 1
                    Form1.Cfg(24) = Mid(Form1.Cfg(24), 1, 6) + ConvStr

                    FileOpen(93, Form1.Path + "DB.key", OpenMode.Output)
                    PrintLine(93, ConvStr)
                    FileClose(93)

                    ConvStr = Nothing
                    ' The first half is translated the same way. That value becomes Cfg(22), the
                    ' shown sync ID, and the middle segment of Cfg(25); with the fixed suffix this
                    ' keeps Cfg(25) at 18 characters when each lookup yields one character.
                    For f = 1 To 6
                        FindPos = InStr(Form1.DBKeyTest(f), Mid(RegCode.Text, f, 1))
                        ConvStr = ConvStr + Mid(Form1.KeyTest(f), FindPos, 1)
                    Next f

                    Form1.Cfg(2) = SubKey.Text
                    Form1.Cfg(22) = ConvStr
                    Form1.Cfg(23) = RegTo.Text
                    Form1.Cfg(25) = Mid(Form1.Cfg(25), 1, 6) + ConvStr + "A1KXY7"

                    ' Config.dat is rewritten whole, one line per entry from Cfg(1) to Cfg(25), so
                    ' Cfg is used 1-based and index 0 is not saved.
                    FileOpen(93, Form1.Path + "Config.dat", OpenMode.Output)
                    For f = 1 To 25
                        PrintLine(93, Form1.Cfg(f))
                    Next f
                    FileClose(93)

                    Form1.RegStatus = 1
                    RegTo.Enabled = False
                    RegCode.Enabled = False
                    Form1.RegID = "License Code: " + Mid(Form1.Cfg(25), 7, 6)
                    Form1.RegName = "Registered to: " + Form1.Cfg(23)
                    SyncID.Text = Form1.Cfg(22)
                    SubKey.Text = ""
                    Label58.Text = "Photo Subscription Key*:"
                    Label67.Visible = False
                    Label68.Visible = True
                    Button14.Visible = True
                    Button13.Visible = False
                    ' The code box now shows the translated value from Cfg(22), not the typed key,
                    ' which remains only in SaveKey.
                    RegCode.Text = Form1.Cfg(22)

                    ' Lets the disabled fields and swapped buttons repaint before the log request
                    ' and the blocking message boxes.
                    Application.DoEvents()

                    Form1.LogData = Nothing
                    ' The log line holds the timestamp, the code segment of Cfg(25), Cfg(22),
                    ' Form1.IPa, the licensee and the typed key. It is passed as a query value by
                    ' navigating Form1's second browser; the failure paths use the first browser.
                    Form1.LogData = CStr(Now) + " " + Mid(Form1.Cfg(25), 7, 6) + " " + Form1.Cfg(22) + " " + Form1.IPa + " " + Form1.Cfg(23) + " Success Key: " + SaveKey + vbCr
                    Form1.WebBrowser2.Navigate("http://collectibles-catalog.example/database/_logs/00.php?l=_Manual_DB_Success.txt&w=" + Form1.LogData + " ")

                    MsgBox("Congratulations. Your Collecting Database has been successfully registered.")
                    MsgBox("Please exit and restart database for all registered features to be available.")

                    Exit Sub


                End If
            End If

        End If

        ' Reached only when the code was not 12 characters or failed a character or date check.
        ' Success exits above and RegStatus 1 exited at entry, so this block always runs once
        ' control gets here.
        If Form1.RegStatus <> 1 Then
            Form1.LogData = Nothing
            Form1.LogData = CStr(Now) + " " + Mid(Form1.Cfg(25), 7, 6) + " " + Form1.Cfg(22) + " " + Form1.IPa + " " + Form1.Cfg(23) + " Failed Key: " + SaveKey + vbCr
            Form1.WebBrowser1.Navigate("http://collectibles-catalog.example/database/_logs/00.php?l=_Manual_DB_Failure.txt&w=" + Form1.LogData + " ")
            MsgBox("Registration code is invalid or expired. Please try again.")
        End If
    End Sub

    ''' <summary>
    ''' Builds a local purchase page, RegDatabase.html, under Form1.Path.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Dim Ja As String
        Dim TempCode As String = RegCode.Text

        Dim lenA As Integer
        Dim spacecount As Integer
        Dim ComputerFile = Form1.Path + "RegDatabase.html"
        Dim Qt = Chr(34)

        ' A name is prompted for only when the code box is empty. It must be at least five
        ' characters long and contain at least one space, so a single word is refused.
        If TempCode = Nothing Then
            Ja = InputBox("Please Enter Your Name For Registration:", "Personalized Registration (required)")
            If Len(Ja) < 5 Then
                MessageBox.Show("Sorry. You must enter your full name for registration.")
                Exit Sub
            End If
            lenA = Len(Ja)
            Dim Fb As Integer = 1
            Do While Fb <= lenA
                If Mid(Ja, Fb, 1) = " " Then spacecount = 1
                Fb = Fb + 1
            Loop

            If spacecount = 0 Then
                MessageBox.Show("Sorry. You must enter your full name for registration.")
                Exit Sub
            End If
        End If

        If Trim(TempCode) = "" Then TempCode = "[Unregistered]"
        MessageBox.Show("Once you complete your purchase and download your registration and/or subscription keys, you must exit and re-start the Collecting Catalog for the keys to be recognized and the features to be unlocked.")

        ' Master_Dat.idx is overwritten with the name from the prompt.
        FileOpen(1, Form1.Path + "Master_Dat.idx", OpenMode.Output)
        PrintLine(1, Ja)
        FileClose(1)

        ' Each table row pairs a payment button form, posting an encrypted or hosted button
        ' identifier, with its product description. The file is overwritten on every click.
        FileOpen(1, Form1.Path + "RegDatabase.html", OpenMode.Output, OpenAccess.Write)
        PrintLine(1, "<html><head>")
        PrintLine(1, "<meta http-equiv=" + Qt + "X-UA-Compatible" + Qt + " content=" + Qt + "IE=edge" + Qt + " />")
        PrintLine(1, "</head><body>")
        PrintLine(1, "<center><hr><B>Pay Online With PayPal</b><br><i>click a cart button below to continue</i><br><hr><table width=80%>")
        PrintLine(1, "<tr><td valign=center><br>")
        PrintLine(1, "<form action=" + Qt + "http://www.paypal.com/cgi-bin/webscr" + Qt + " method=" + Qt + "post" + Qt + " target=" + Qt + "_top" + Qt + ">")
        PrintLine(1, "<input type=" + Qt + "hidden" + Qt + " name=" + Qt + "cmd" + Qt + " value=" + Qt + "_s-xclick" + Qt + ">")
        PrintLine(1, "<input type=" + Qt + "hidden" + Qt + " name=" + Qt + "encrypted" + Qt + " value=" + Qt + "-----BEGIN PKCS7-----ENCRYPTED_BUTTON_PLACEHOLDER-----END PKCS7-----" + Qt + ">")
        PrintLine(1, "<input type=" + Qt + "image" + Qt + " src=" + Qt + "http://collectibles-catalog.example/database/PayPal_Cart_01.png" + Qt + " border=" + Qt + "0" + Qt + " name=" + Qt + "submit" + Qt + " alt=" + Qt + "PayPal - The safer, easier way to pay online!" + Qt + ">")
        PrintLine(1, "<img alt=" + Qt + Qt + " border=" + Qt + "0" + Qt + " src=" + Qt + "http://www.paypalobjects.com/en_US/i/scr/pixel.gif" + Qt + " width=" + Qt + "1" + Qt + " height=" + Qt + "1" + Qt + ">")
        PrintLine(1, "</form>")
        PrintLine(1, "</td><td valign=center width=100%><b>Database Registration...</b> $25 <i>data only</i><br>Database registration is a one-time cost, good for data updates for the <u>life of support</u>.<br>(Support started back in November of 1997.)<br></td></tr>")
        PrintLine(1, "<tr><td valign=center><br>")
        PrintLine(1, "<form action=" + Qt + "http://www.paypal.com/cgi-bin/webscr" + Qt + " method=" + Qt + "post" + Qt + " target=" + Qt + "_top" + Qt + ">")
        PrintLine(1, "<input type=" + Qt + "hidden" + Qt + " name=" + Qt + "cmd" + Qt + " value=" + Qt + "_s-xclick" + Qt + ">")
        PrintLine(1, "<input type=" + Qt + "hidden" + Qt + " name=" + Qt + "hosted_button_id" + Qt + " value=" + Qt + "HOSTED_BUTTON_ID_2" + Qt + ">")
        PrintLine(1, "<input type=" + Qt + "image" + Qt + " src=" + Qt + "http://www.collectibles-catalog.example/database/PayPal_Cart_02.png" + Qt + " border=" + Qt + "0" + Qt + " name=" + Qt + "submit" + Qt + " alt=" + Qt + "PayPal - The safer, easier way to pay online!" + Qt + ">")
        PrintLine(1, "<img alt=" + Qt + Qt + " border=" + Qt + "0" + Qt + " src=" + Qt + "http://www.paypalobjects.com/en_US/i/scr/pixel.gif" + Qt + " width=" + Qt + "1" + Qt + " height=" + Qt + "1" + Qt + ">")
        PrintLine(1, "</form>")
        PrintLine(1, "</td><td valign=center width=100%><b>Photo Subscription or Renewal...</b> $24 <i>database pre-registration required</i><br>An annual photo subscription is used for support, maintenance, development, and hosting fees for the database and images.<br>All photos you manually link to your collection records from outside of the database will continue to show, even if a photo subscription lapses.<br></td></tr>")
        PrintLine(1, "<tr><td valign=center><br>")
        PrintLine(1, "<form action=" + Qt + "http://www.paypal.com/cgi-bin/webscr" + Qt + " method=" + Qt + "post" + Qt + " target=" + Qt + "_top" + Qt + ">")
        PrintLine(1, "<input type=" + Qt + "hidden" + Qt + " name=" + Qt + "cmd" + Qt + " value=" + Qt + "_s-xclick" + Qt + ">")
        PrintLine(1, "<input type=" + Qt + "hidden" + Qt + " name=" + Qt + "hosted_button_id" + Qt + " value=" + Qt + "HOSTED_BUTTON_ID_3" + Qt + ">")
        PrintLine(1, "<input type=" + Qt + "image" + Qt + " src=" + Qt + "http://www.collectibles-catalog.example/database/PayPal_Cart_03.png" + Qt + " border=" + Qt + "0" + Qt + " name=" + Qt + "submit" + Qt + " alt=" + Qt + "PayPal - The safer, easier way to pay online!" + Qt + ">")
        PrintLine(1, "<img alt=" + Qt + Qt + " border=" + Qt + "0" + Qt + " src=" + Qt + "http://www.paypalobjects.com/en_US/i/scr/pixel.gif" + Qt + " width=" + Qt + "1" + Qt + " height=" + Qt + "1" + Qt + ">")
        PrintLine(1, "</form>")
        PrintLine(1, "</td><td valign=center width=100%><b>Database with Photo Subscription...</b> $35 <i>save $14</i><br></td></tr>")
        PrintLine(1, "<tr><td valign=center><br>")
        PrintLine(1, "<form action=" + Qt + "http://www.paypal.com/cgi-bin/webscr" + Qt + " method=" + Qt + "post" + Qt + " target=" + Qt + "_top" + Qt + ">")
        PrintLine(1, "<input type=" + Qt + "hidden" + Qt + " name=" + Qt + "cmd" + Qt + " value=" + Qt + "_s-xclick" + Qt + ">")
        PrintLine(1, "<input type=" + Qt + "hidden" + Qt + " name=" + Qt + "hosted_button_id" + Qt + " value=" + Qt + "HOSTED_BUTTON_ID_4" + Qt + ">")
        PrintLine(1, "<input type=" + Qt + "image" + Qt + " src=" + Qt + "http://www.collectibles-catalog.example/database/PayPal_Cart_04.png" + Qt + " border=" + Qt + "0" + Qt + " name=" + Qt + "submit" + Qt + " alt=" + Qt + "PayPal - The safer, easier way to pay online!" + Qt + ">")
        PrintLine(1, "<img alt=" + Qt + Qt + " border=" + Qt + "0" + Qt + " src=" + Qt + "http://www.paypalobjects.com/en_US/i/scr/pixel.gif" + Qt + " width=" + Qt + "1" + Qt + " height=" + Qt + "1" + Qt + ">")
        PrintLine(1, "</form>")
        PrintLine(1, "</td><td valign=center width=100%><b>Android Mobile App add-on...</b> $2.99 <i>must be renewed annually</i><br>Works on Android phones and tablets. Sync feature keeps your collection on both Windows and mobile.<br></td></tr>")
        PrintLine(1, "</table><br><br>")
        PrintLine(1, "The license to use the data and images is exclusively for your own private collection tracking. <br> All copyright, trademarks, and imagery remain the intellectual property of their registered owners.<br>This proprietary compilation of data is protected by United States copyright laws against unauthorized use or distribution.<br>The database applications for Windows and for Android have been developed specifically for this use and may not be engineered for any other purpose.")
        PrintLine(1, "</body></html>")
        FileClose(1)
        ' When Cfg(12) is "1" the page's path is handed to Process.Start; otherwise Form3 is shown
        ' in place of this form.
        If Form1.Cfg(12) = "1" Then
            Process.Start(ComputerFile)
        Else
            Me.Visible = False
            Form3.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Validates a 12-character photo subscription key against Form1.PSKeyTest and, on success,
    ''' sets a new expiry 366 days from now. Each failed check stores its own code in CheckPos and
    ''' jumps to Err2: 12 for length, 1 or 2 for a bad character in the first or second half, 10, 6,
    ''' 7, 8 and 11 for the second half's date checks, and 14, 3, 4 and 5 for the first half's.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Dim CheckPos As Integer = 0
        Dim ConvStr As String = Nothing
        Dim ConvTo As String = Nothing
        Dim FindPos As Integer = 0
        Dim f As Integer
        Dim TempKey As Date

        SubKey.Text = UCase(SubKey.Text)
        SaveKey = SubKey.Text

        If Len(SubKey.Text) <> 12 Then
            CheckPos = 12
            GoTo Err2
        End If

        ConvTo = Mid(SubKey.Text, 1, 6)
        For f = 1 To 6
            If InStr(Form1.PSKeyTest(f), Mid(ConvTo, f, 1)) = 0 Then
                CheckPos = 1
                GoTo Err2
            End If
        Next

        ConvTo = Mid(SubKey.Text, 7, 6)
        For f = 1 To 6
            If InStr(Form1.PSKeyTest(f), Mid(ConvTo, f, 1)) = 0 Then
                CheckPos = 2
                GoTo Err2
            End If
        Next

        ' Decoding matches the database code: table position minus 1 for each character, giving
        ' six digits read as year, month and day.
        ConvStr = Nothing
        ConvTo = Mid(SubKey.Text, 7, 6)
        For f = 1 To 6
            FindPos = InStr(Form1.PSKeyTest(f), Mid(ConvTo, f, 1))
            ConvStr = ConvStr + Trim(Str(FindPos - 1))
        Next f

        ' The year must equal the first two digits of Form1.Todday or the next year. With Todday
        ' beginning "25", years 25 and 26 pass while 24 and 27 fail.
        If Val(Mid(ConvStr, 1, 2)) > Val(Mid(Form1.Todday, 1, 2)) + 1 Then
            CheckPos = 10
            GoTo Err2
        End If
        If Val(Mid(ConvStr, 1, 2)) < Val(Mid(Form1.Todday, 1, 2)) Then
            CheckPos = 6
            GoTo Err2
        End If
        If Val(Mid(ConvStr, 3, 2)) < 1 Or Val(Mid(ConvStr, 3, 2)) > 12 Then
            CheckPos = 7
            GoTo Err2
        End If
        If Val(Mid(ConvStr, 5, 2)) < 1 Or Val(Mid(ConvStr, 5, 2)) > 31 Then
            CheckPos = 8
            GoTo Err2
        End If
        ' Only the second half must be on or after Todday; the first half below is checked for
        ' year window, month and day but not against today.
        If Val(ConvStr) < Val(Form1.Todday) Then
            CheckPos = 11
            GoTo Err2
        End If

        ConvStr = Nothing
        ConvTo = Mid(SubKey.Text, 1, 6)
        For f = 1 To 6
            FindPos = InStr(Form1.PSKeyTest(f), Mid(ConvTo, f, 1))
            ConvStr = ConvStr + Trim(Str(FindPos - 1))
        Next f

        If Val(Mid(ConvStr, 1, 2)) > Val(Mid(Form1.Todday, 1, 2)) + 1 Then
            CheckPos = 14
            GoTo Err2
        End If
        If Val(Mid(ConvStr, 1, 2)) < Val(Mid(Form1.Todday, 1, 2)) Then
            CheckPos = 3
            GoTo Err2
        End If
        If Val(Mid(ConvStr, 3, 2)) < 1 Or Val(Mid(ConvStr, 3, 2)) > 12 Then
            CheckPos = 4
            GoTo Err2
        End If
        If Val(Mid(ConvStr, 5, 2)) < 1 Or Val(Mid(ConvStr, 5, 2)) > 31 Then
            CheckPos = 5
            GoTo Err2
        End If

        SubKey.Text = ""
        ' The expiry comes from the clock, not from the key: 366 days ahead, formatted yyMMdd, for
        ' example "260305", which is shown as "03/05/26".
        TempKey = Date.Now.AddDays(366)
        ConvStr = TempKey.ToString("yyMMdd")
        SubExp.Text = Mid(ConvStr, 3, 2) + "/" + Mid(ConvStr, 5, 2) + "/" + Mid(ConvStr, 1, 2)

        ConvTo = ConvStr
        ConvStr = Nothing
        ' Each expiry digit d is encoded as character d+1 of Form1.KeyTest(f). The result replaces
        ' the first six characters of Cfg(25), keeping the stored registration code segment and
        ' the fixed suffix.
        For f = 1 To 6
            ConvStr = ConvStr + Mid(Form1.KeyTest(f), Val(Mid(ConvTo, f, 1)) + 1, 1)
        Next f
        Form1.Cfg(25) = ConvStr + Mid(Form1.Cfg(25), 7, 6) + "A1KXY7"

        FileOpen(93, Form1.Path + "Config.dat", OpenMode.Output)
        For f = 1 To 25
            PrintLine(93, Form1.Cfg(f))
        Next f
        FileClose(93)
        ' ConvTo still holds the plain yyMMdd expiry and is restored here so the closing message
        ' can reformat it.
        ConvStr = ConvTo

        Form1.PhotoStatus = 1

        Form1.LogData = Nothing
        Form1.LogData = CStr(Now) + " " + Mid(Form1.Cfg(25), 7, 6) + " " + Form1.Cfg(22) + " " + Form1.IPa + " " + Form1.Cfg(23) + " Success Key: " + SaveKey + vbCr
        Form1.WebBrowser2.Navigate("http://collectibles-catalog.example/database/_logs/00.php?l=_Manual_PS_Success.txt&w=" + Form1.LogData + " ")

        MsgBox("New Subscription Expires: " + Mid(ConvStr, 3, 2) + "/" + Mid(ConvStr, 5, 2) + "/" + Mid(ConvStr, 1, 2))
        Exit Sub

' Shared failure exit for every check in this handler; CheckPos carries the failing condition into
' the message.
Err2:
        Form1.LogData = Nothing
        Form1.LogData = CStr(Now) + " " + Mid(Form1.Cfg(25), 7, 6) + " " + Form1.Cfg(22) + " " + Form1.IPa + " " + Form1.Cfg(23) + " Failure Key: " + SaveKey + vbCr
        Form1.WebBrowser1.Navigate("http://collectibles-catalog.example/database/_logs/00.php?l=_Manual_PS_Failure.txt&w=" + Form1.LogData + " ")

        MsgBox("Photo subscription key is invalid, expired, or already used for this registration. Please try again." + vbCr + vbCr + _
        "Error Condition: " + Trim(Str(CheckPos)))
        Exit Sub
    End Sub

    ''' <summary>
    ''' Delegates to the purchase-page handler.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button16.PerformClick()
    End Sub

    ''' <summary>
    ''' Returns to the main form by hiding this one rather than closing it, so its field values
    ''' remain while it is hidden.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Visible = False
        Form1.Visible = True
        Form1.BringToFront()
    End Sub
End Class
