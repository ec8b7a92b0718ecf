''' <summary>
''' Shows help topics for the main form, either as text sections cut from a local HTML file or as
''' videos. Help_Load reads 25 setting lines from Config.dat in Form1's folder into Cfg. The DWB
''' checkbox is kept in step with Cfg(12), and the whole set is written back whenever it changes.
''' When Videos is ticked, each topic button first opens a clip: with DWB ticked it runs a local
''' player or opens a web page, otherwise it writes the page address to Pass.txt, shows Form3 and
''' hides this form. Each topic button then copies one marked section of Learn.html into Center.html
''' and shows it in WebBrowser2, and closing the form brings Form1 back to the front.
''' </summary>
Public Class Help
    ''' <summary>
    ''' Folder holding Config.dat, Learn.html, Center.html and Pass.txt. It is copied from
    ''' Form1.Path in Help_Load and, after that, ends with a backslash so file names can be appended
    ''' directly.
    ''' </summary>
    Public Path As String
    ''' <summary>
    ''' Setting lines from Config.dat, kept at indexes 1 to 25 so each index matches its line
    ''' number; index 0 is never read or written here. Index 12 holds the DWB choice as "1" or "0".
    ''' </summary>
    Public Cfg(25) As String
#Region "Form"
    Private Sub Help_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Lets the form see key presses before its controls do, so Form_KeyDown can close it on
        ' Escape whichever control has focus.
        KeyPreview = True
        Dim C = 0
        Path = Form1.Path
        ' Adds a missing trailing backslash, so a folder given as C:\Data becomes C:\Data\ and
        ' Config.dat then resolves to C:\Data\Config.dat rather than C:\DataConfig.dat.
        If Microsoft.VisualBasic.Right(Path, 1) <> "\" Then
            Path = Path & "\"
        End If
        ' Config.dat must have at least 25 lines; a shorter file makes LineInput raise an
        ' end-of-file error partway through the loop.
        FileOpen(93, Path & "Config.dat", OpenMode.Input)
        C = 1
        Do
            Cfg(C) = LineInput(93)
            C = C + 1
        Loop Until C = 26
        FileClose(93)
        ' File 93 is closed before DWB is ticked because ticking it fires DWB_CheckedChanged,
        ' which reopens file number 93 for output and writes all of Cfg back. That handler relies
        ' on Cfg already being filled. Only the exact value "1" ticks the box; any other value
        ' leaves it as it was.
        If Cfg(12) = "1" Then DWB.Checked = True
        Form1.FormBack = 2
    End Sub
    ''' <summary>
    ''' Look-up topic. Runs the video step first when Videos is ticked, then always shows the
    ''' ":look-up" text section. The other topic buttons below follow the same steps, each with its
    ''' own clip, web page and section marker.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        Dim X As String = Nothing
        ' With Videos unticked, no video step runs and only the text section below is shown.
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                ' With DWB ticked, the video opens outside this form. The sizing hint is shown
                ' first, then the local player is used if it is installed, else the web page.
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                ' The local player's executable is looked for at a fixed path. When it is absent,
                ' the online page is opened in the default browser through Process.Start.
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/look-up.html")
                ELSE
                    ' Shell starts the player with the clip path as its argument and returns at
                    ' once without waiting, so the text section below is still built while the
                    ' video plays.
                    Shell("C:\Starwars\swc\FLV.exe C:\StarWars\swc\look-up.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                ' With DWB unticked, the page address is handed over through Pass.txt in the data
                ' folder. OpenMode.Output replaces any earlier contents, and the file is closed
                ' before Form3 is shown.
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/look-up.html")
                FileClose(1)
                Form3.Visible = True
                ' This form is only hidden, not closed, so the steps below still run and fill
                ' WebBrowser2 for when it is shown again.
                Me.Visible = false
            End If
        End If
        ' Learn.html holds every topic text as a section that starts with a marker line such as
        ' :look-up and runs until the next line beginning with a colon. Center.html is recreated
        ' from scratch on each click.
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        ' Skips lines until one equals the marker, ignoring case, so :Look-Up also matches while a
        ' line with extra spaces does not. If no line matches, LineInput reaches the end of the
        ' file and raises an error.
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":look-up"
        ' Copies the lines after the marker until the next line starting with a colon, which ends
        ' the section and is not written. Example: :look-up, <p>A</p>, an empty line, :view_all
        ' gives Center.html the <p>A</p> line and the empty line. The empty line is copied because
        ' Mid returns "" for it, not ":". The last section in the file needs a colon line after
        ' it, or the read runs past the end.
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        ' Both files are closed before navigating, so Center.html is fully written when
        ' WebBrowser2 loads it.
        FileClose(1)
        FileClose(2)
        ' WebBrowser2 is made visible here because Button24 hides it.
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' View-all topic, using the allcats clip and page and the :view_all section.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        Dim X As String = Nothing
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/allcats.html")
                ELSE
                    Shell("C:\StarWars\swc\flv.exe C:\StarWars\swc\allcats.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/allcats.html")
                FileClose(1)
                Form3.Visible = True
                Me.Visible = False
            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":view_all"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Manufacturer topic, using the bymfg clip and page and the :manufacturer section.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button7.Click
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/bymfg.html")
                ELSE
                    Shell("C:\StarWars\swc\FLV.exe C:\StarWars\swc\bymfg.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/bymfg.html")
                FileClose(1)
                Form3.Visible = True
                Me.Visible = False
            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        ' X is declared after the video step here; it is only needed for the Learn.html scan.
        Dim X As String
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":manufacturer"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Navigation topic, using the pages clip and page and the :navigate section.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button8.Click
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/pages.html")
                ELSE
                    Shell("C:\StarWars\swc\FLV.exe C:\StarWars\SWC\pages.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/pages.html")
                ' Unlike the other topic buttons, this one writes two lines to Pass.txt: the
                ' online page address and then a local pages.html path.
                PrintLine(1, "C:\StarWars\swc\pages.html")
                FileClose(1)
                Form3.Visible = True
                Me.Visible = False
            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        Dim X As String
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":navigate"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Edit topic, using the edititems clip and page and the :edit section.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/edititems.html")
                ELSE
                    Shell("C:\StarWars\swc\FLV.exe C:\StarWars\swc\edititems.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/edititems.html")
                FileClose(1)
                Form3.Visible = True
                Me.Visible = False
            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        Dim X As String
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":edit"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Move topic, using the moveitems clip and page and the :move section.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button12.Click
        Dim X As String = Nothing
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/moveitems.html")
                ELSE
                    Shell("C:\StarWars\swc\FLV.exe C:\StarWars\swc\moveitems.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/moveitems.html")
                FileClose(1)
                Form3.Visible = True
                Me.Visible = False
            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":move"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Delete topic, using the deleteitems clip and page and the :delete section.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button18.Click
        Dim X As String = Nothing
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/deleteitems.html")
                ELSE
                    Shell("C:\StarWars\swc\FLV.exe C:\StarWars\swc\deleteitems.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/deleteitems.html")
                FileClose(1)
                Form3.Visible = True
                Me.Visible = False
            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":delete"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Topic for new entries, using the contribute clip and page and the :new section.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button17.Click
        Dim X As String = Nothing
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/contribute.html")
                ELSE
                    Shell("C:\StarWars\swc\FLV.exe C:\StarWars\swc\contribute.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/contribute.html")
                FileClose(1)
                Form3.Visible = True
                Me.Visible = False
            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":new"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Updates topic, using the updates clip and page and the :updates section.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button15.Click
        Dim X As String = Nothing
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/updates.html")
                ELSE
                    Shell("C:\StarWars\swc\FLV.exe C:\StarWars\swc\updates.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/updates.html")
                FileClose(1)
                Form3.Visible = True
                Me.Visible = False
            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":updates"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Photo topic, using the addphoto clip and page and the :photos section.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button21.Click
        Dim X As String = Nothing
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/addphoto.html")
                ELSE
                    Shell("C:\StarWars\swc\FLV.exe C:\StarWars\swc\addphoto.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/addphoto.html")
                FileClose(1)
                Form3.Visible = True
                Me.Visible = False
            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        Do
            ' The marker test compares whole lines, so :photos does not stop on the :photos_off
            ' line used by Button22, even though it shares the same start.
            X = LineInput(1)
        Loop Until LCase(X) = ":photos"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Asks whether to open the browser plugin download page. On Yes, WebBrowser2 is hidden and the
    ''' page opens in the default browser; on No, nothing changes.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button24.Click
        If MsgBox("Adobe Flash Player is required. Do you want to go to Adobe.com to download and install it now?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            WebBrowser2.Visible = false
        System.Diagnostics.Process.Start("http://get.adobe.com/flashplayer/otherversions/")
        End If
    End Sub
    ''' <summary>
    ''' Stores the DWB choice in Cfg(12) and rewrites Config.dat, so the choice persists for the
    ''' next Help_Load. This runs both on user clicks and when Help_Load ticks the box from the
    ''' saved value.
    ''' </summary>
    Private Sub DWB_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DWB.CheckedChanged
        If DWB.Checked = True Then
            Cfg(12) = "1"
        ELSE
            Cfg(12) = "0"
        End If
        ' OpenMode.Output empties Config.dat first, so every setting has to be written back.
        ' Cfg(1) to Cfg(25) go out in order, one per line, matching the order Help_Load reads
        ' them, which keeps the other 24 settings unchanged.
        FileOpen(93, Path & "Config.dat", OpenMode.Output)
        Dim C = 1
        Do
            PrintLine(93, Cfg(C))
            C = C + 1
        Loop Until C = 26
        FileClose(93)
    End Sub
    ''' <summary>
    ''' Search topic, using the search clip and page and the :search section.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button10.Click
        Dim X As String = Nothing
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/search.html")
                ELSE
                    Shell("C:\StarWars\swc\FLV.exe C:\StarWars\SWC\search.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/search.html")
                FileClose(1)
                Form3.Visible = True
                Me.Visible = False
            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":search"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Topic for adding to a list, using the addtolist clip and page and the :add section. Because
    ''' the match is on the whole line, only a line that is exactly :add in any case starts the
    ''' section.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button11.Click
        Dim X As String = Nothing
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/addtolist.html")
                ELSE
                    Shell("C:\StarWars\swc\FLV.exe C:\StarWars\SWC\addtolist.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/addtolist.html")
                FileClose(1)
                Form3.Visible = True
                Me.Visible = False
            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":add"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Topic for turning photos off, using the photo-off clip and page and the :photos_off section.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button22.Click
        Dim X As String = Nothing
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/photo-off.html")
                ELSE
                    Shell("C:\StarWars\swc\FLV.exe C:\StarWars\swc\photo-off.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/photo-off.html")
                FileClose(1)
                Form3.Visible = True
                Me.Visible = False
            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":photos_off"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Close-up topic, using the zoom clip and page and the :close-up section.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button23.Click
        If Videos.Checked = True Then
            If DWB.Checked = True Then
                MessageBox.Show("If the video looks squished, press the F5 key on your keyboard.")
                If My.Computer.FileSystem.FileExists("C:\StarWars\swc\flv.exe") = False Then
                    System.Diagnostics.Process.Start("http://www.helpvideos.example/database/LC/zoom.html")
                ELSE
                    Shell("C:\StarWars\swc\FLV.exe C:\StarWars\swc\zoom.flv", AppWinStyle.NormalFocus)
                End If
            ELSE
                FileOpen(1, Path & "Pass.txt", OpenMode.Output)
                PrintLine(1, "http://www.helpvideos.example/database/LC/zoom.html")
                FileClose(1)
                Form3.Visible = True
                Me.Visible = False
            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        Dim X As String
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":close-up"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Runs whenever the form closes, including through Escape. Form1 is hidden, shown again and
    ''' then brought to the front, so the main form is displayed on top once help goes away.
    ''' </summary>
    Private Sub BuhBye(ByVal sender As Object, ByVal e As EventArgs) Handles Me.FormClosing
        Form1.Visible = false
        Form1.Visible = true
        Form1.BringToFront()
    End Sub
    ''' <summary>
    ''' Sync topic. Only the :sync text section is shown; no clip or page is opened, whatever Videos
    ''' and DWB are set to.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Dim X As String = Nothing
        If Videos.Checked = True Then
            If DWB.Checked = True Then

            End If
        End If
        FileOpen(1, Path & "Learn.html", OpenMode.Input)
        FileOpen(2, Path & "Center.html", OpenMode.Output)
        Do
            X = LineInput(1)
        Loop Until LCase(X) = ":sync"
        Do
            X = LineInput(1)
            If Mid(X, 1, 1) <> ":" Then
                PrintLine(2, X)
            End If
        Loop Until Mid(X, 1, 1) = ":"
        FileClose(1)
        FileClose(2)
        WebBrowser2.Visible = True
        WebBrowser2.Navigate(Path & "Center.html")
    End Sub
    ''' <summary>
    ''' Escape reaches this handler from any control because KeyPreview is set in Help_Load. Closing
    ''' the form then runs BuhBye, which brings Form1 forward.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub
#End Region
End Class
