''' <summary>
''' Builds a paged picture viewer and an HTML listing for one chosen category of item records.
''' Choosing a category filters and sorts the records from Form1.Items, writes them as an HTML file
''' with category, manufacturer and group headings, and collects the picture IDs into ID with
''' MaxPics as their count. MakeScreen then downloads and lays out up to three rows of pictures per
''' page, and the two buttons move between pages. The per-picture arrays are indexed by picture
''' number and PageStart and PageEnd by page number. AutoLoad must create the picture boxes and
''' labels before any category is chosen.
''' </summary>
Public Class Book

    ''' <summary>
    ''' Pipe-delimited records of the selected category, cleared and refilled on each selection and
    ''' then sorted. Empty entries sort first, and the listing loop skips them.
    ''' </summary>
    Public BookWork(150000) As String
    Public PB(10000) As PictureBox
    Public LBL(10000) As Label
    Public MaxPics As Integer
    ''' <summary>
    ''' Number of the next picture to download and place. MakeScreen advances it, and the page
    ''' buttons reset it.
    ''' </summary>
    Public NowOnPic As Integer
    Public NowOnPage As Integer
    Public ID(10000) As String
    ''' <summary>
    ''' IH and IW hold a picture's natural size, IA its scaled box width, and RPx and CPx its top
    ''' and left pixel position.
    ''' </summary>
    Public IH(10000) As Integer
    Public IW(10000) As Integer
    Public IA(10000) As Integer
    Public RPx(10000) As Integer
    Public CPx(10000) As Integer
    ''' <summary>
    ''' Zero means the page has not been laid out yet, and MakeScreen downloads only when PageEnd of
    ''' the current page is below 1.
    ''' </summary>
    Public PageStart(10000) As Integer
    Public PageEnd(10000) As Integer
    Public BoxHeight As Integer
    Public Row1Start(1000)

    ''' <summary>
    ''' Sizes the form and panels, fills the category list, creates the reusable controls and loads
    ''' the default page into the browser.
    ''' </summary>
    Public Sub AutoLoad() Handles MyBase.Load
        Dim CC As Integer = 0

        Me.Width = My.Computer.Screen.Bounds.Size.Width - 100
        Me.Height = My.Computer.Screen.Bounds.Size.Height - 100
        Me.CenterToScreen()
        Panel1.Width = Me.Width
        ' Three picture rows share roughly two thirds of the usable height. For a form height of
        ' 1000: (1000-62)/3*2 = 625.3, minus 75 gives 550.3, divided by 3 gives 183.4, stored as
        ' 183.
        BoxHeight = (((Me.Height - 35 - 27) / 3 * 2) - 75) / 3
        Panel2.Height = 25
        Panel2.Width = Me.Width
        ' Panel2 sits just under the third row of boxes and their labels.
        Panel2.Top = 25 + (BoxHeight * 3) + 78
        Panel2.Left = 0
        Panel3.Top = Me.Top + 75
        Panel3.Width = Me.Width - 24
        Panel3.Left = 12
        Panel3.Height = Me.Height - Panel3.Top - 35

        ComboCat.Items.Clear()
        Do
            CC = CC + 1
            ' Padding with spaces pushes the "0000"+index code out of sight, and the selection
            ' handler reads the last five characters back. CC=12 gives "000012", read as "00012".
            ' The "ZZ Version" entry ends the loop and is not added, so CatNames must contain it.
            If Form1.CatNames(CC) <> "ZZ Version" Then ComboCat.Items.Add(Form1.CatNames(CC) & Space(500) & "0000" & Trim(Str(CC)))
        Loop Until Form1.CatNames(CC) = "ZZ Version"

        ' Controls are created once for indices 1 to 10000 and reused for every category and page.
        For X = 1 To 10000
            PB(X) = New PictureBox
            LBL(X) = New Label
        Next

        WebBrowser1.Navigate(Form1.Path & "BookMode.html")

    End Sub
    ''' <summary>
    ''' Lays out and shows the current page, downloading its pictures the first time the page is
    ''' reached. It is also run again when the user finishes resizing the form.
    ''' </summary>
    Public Sub MakeScreen() Handles Me.ResizeEnd
        Dim RowPos As Integer = 35
        Dim ColPos As Integer = 10
        Dim RX As Integer = 1
        Dim LastPage As Integer = 0
        Dim CenterAdd As Integer = 0

        If Me.Width < 470 Then Me.Width = 470
        If Me.Height < 680 Then Me.Height = 680

        Cursor.Current = Cursors.WaitCursor

        ' A page already laid out keeps its stored positions, so going back or resizing does not
        ' download again.
        If PageEnd(NowOnPage) < 1 Then

            Try
                Do
                    'GET IMAGE FROM INTERNET
                    ' A picture that cannot be downloaded takes the Missing.jpg placeholder, so the
                    ' rest of the page is still laid out.
                    Dim PortraitPic As Bitmap
                    Try
                        Dim ImageRequest As System.Net.HttpWebRequest = Net.WebRequest.Create("http://www.figurearchive.example/mdp/" & ID(NowOnPic) & "a.jpg")
                        ImageRequest.Method = "GET"
                        ImageRequest.Accept = "image/*"
                        Dim Response As System.Net.HttpWebResponse = ImageRequest.GetResponse
                        Dim SocketStream As System.IO.Stream = Response.GetResponseStream
                        PortraitPic = New Bitmap(SocketStream)
                    Catch
                        PortraitPic = New Bitmap(IO.File.OpenRead(Form1.Path & "Missing.jpg"))
                    End Try

                    IW(NowOnPic) = PortraitPic.Width
                    IH(NowOnPic) = PortraitPic.Height

                    ' Scales the width so the height matches BoxHeight. A 300x600 picture with
                    ' BoxHeight 183 gives 300*0.305 = 91.5, stored as 92. The floor of 38 keeps
                    ' room for the 38-pixel label.
                    IA(NowOnPic) = IW(NowOnPic) * ((BoxHeight * 100 / IH(NowOnPic)) / 100)
                    If IA(NowOnPic) < 38 Then IA(NowOnPic) = 38
                    ' The picture joins the current row if its right edge plus a 15-pixel margin
                    ' fits within the form. Each box is followed by a 10-pixel gap.
                    If ColPos + IA(NowOnPic) + 15 <= Me.Width Then
                        RPx(NowOnPic) = RowPos
                        CPx(NowOnPic) = ColPos
                        PB(NowOnPic).Height = BoxHeight
                        PB(NowOnPic).Width = IA(NowOnPic)
                        PB(NowOnPic).SizeMode = PictureBoxSizeMode.Zoom
                        PB(NowOnPic).Image = PortraitPic
                        ColPos = ColPos + IA(NowOnPic) + 10
                    Else
                        RX = RX + 1
                        If RX < 4 Then
                            ' Rows start at 35 and are spaced BoxHeight+27 apart to leave room for
                            ' the label. With BoxHeight 183 the rows are at 35, 245 and 455.
                            RowPos = 35 + (BoxHeight + 27) * (RX - 1)
                            ColPos = 10
                            RPx(NowOnPic) = RowPos
                            CPx(NowOnPic) = ColPos
                            PB(NowOnPic).Height = BoxHeight
                            PB(NowOnPic).Width = IA(NowOnPic)
                            PB(NowOnPic).SizeMode = PictureBoxSizeMode.Zoom
                            PB(NowOnPic).Image = PortraitPic
                            ColPos = ColPos + IA(NowOnPic) + 10
                        End If
                    End If
                    NowOnPic = NowOnPic + 1
                Loop Until NowOnPic > MaxPics Or RX = 4
                PageEnd(NowOnPage) = NowOnPic - 1
                ' The picture that would have opened a fourth row was counted but not placed. It
                ' becomes the first picture of the next page and is also this page's PageEnd. Only
                ' a page that has such a picture has a next page.
                If RX = 4 Then PageStart(NowOnPage + 1) = NowOnPic - 1

            Catch
            End Try

        End If

        'DISPLAY

        Try
            ' When a next page exists, PageEnd is its overflow picture, so the last picture shown
            ' here is the one before it.
            LastPage = PageEnd(NowOnPage)
            If PageStart(NowOnPage + 1) > 0 Then LastPage = PageEnd(NowOnPage) - 1
            ' A page shown again, as on a resize, takes its row count and right edge from its
            ' last picture.
            RX = (RPx(LastPage) - 35) / (BoxHeight + 27) + 1
            ColPos = CPx(LastPage) + IA(LastPage) + 10
            For X = PageStart(NowOnPage) To LastPage
                PB(X).Top = RPx(X)
                PB(X).Left = CPx(X)
                PB(X).Height = BoxHeight
                PB(X).Width = IA(X)
                Me.Controls.Add(PB(X))

                LBL(X).Text = Trim(Str(X))
' Left-pads the picture number with zeros to five digits by jumping back to this line, so 7
' becomes "00007".
Padding:        If Len(LBL(X).Text) < 5 Then LBL(X).Text = "0" & LBL(X).Text : GoTo Padding
                LBL(X).Top = PB(X).Top + BoxHeight + 1
                ' Centres the 38-pixel label under its box, but never lets it start left of the
                ' box.
                LBL(X).Left = PB(X).Left + (PB(X).Width / 2) - 19
                If LBL(X).Left < PB(X).Left Then LBL(X).Left = PB(X).Left
                LBL(X).Width = 38
                Me.Controls.Add(LBL(X))
            Next

            ' A result that fits on one row of one page is centred by shifting everything by half
            ' the unused width. Width 1200 and ColPos 700 shift it by 250.
            If RX = 1 And NowOnPage = 1 And PageStart(2) = 0 Then
                CenterAdd = Me.Width - ColPos
                CenterAdd = CenterAdd / 2
                For X = PageStart(1) To PageEnd(1)
                    PB(X).Left = PB(X).Left + CenterAdd
                    LBL(X).Left = LBL(X).Left + CenterAdd
                Next
            End If

            Panel2.Height = 25
            Panel2.Width = Me.Width
            Panel2.Top = 25 + (BoxHeight * 3) + 78
            Panel2.Left = 0
            Panel3.Visible = True
            ' On the first page, Panel3 is placed under the last row when everything fits on one
            ' page. Otherwise it goes under Panel2, which is then shown.
            If NowOnPage = 1 Then
                If PageStart(2) = 0 Then
                    If RX = 1 Then Panel3.Top = PB(1).Top + BoxHeight + 30
                    If RX = 2 Then Panel3.Top = PB(1).Top + BoxHeight * 2 + 60
                    If RX = 3 Then Panel3.Top = PB(1).Top + BoxHeight * 3 + 90
                Else
                    Panel2.Visible = True
                    Panel3.Top = Panel2.Top + 27
                End If
                Panel3.Width = Me.Width - 24
                Panel3.Left = 2
                Panel3.Height = Me.Height - Panel3.Top - 35
            End If
        Catch
        End Try

        ' Next is offered only when a following page was recorded, and Previous only after the
        ' first page.
        If PageStart(NowOnPage + 1) > 0 Then Button2.Visible = True
        If NowOnPage > 1 Then Button1.Visible = True
        Cursor.Current = Cursors.Default
        Label2.Visible = False

    End Sub
    Private Sub GetBack() Handles Me.FormClosed

        Form1.LogData = Nothing
        ' Builds a log line from Form1 values and sends it by navigating Form1's second browser,
        ' then shows the main form again.
        Form1.LogData = Now & " Exited " & Mid(Form1.Cfg(25), 7, 6) & " " & Form1.Cfg(22) & " " & Form1.IPa & " " & Form1.Cfg(23) & vbCr
        Form1.WebBrowser2.Navigate("http://figurearchive.example/database/_logs/00.php?l=_Book_View.txt&w=" & Form1.LogData & " ")
        Form1.Visible = True
        Form1.BringToFront()
    End Sub

    ''' <summary>
    ''' Rebuilds everything for the chosen category, writing the HTML listing first and then laying
    ''' out page 1 of the pictures.
    ''' </summary>
    Private Sub ComboCat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboCat.SelectedIndexChanged

        Dim XX As Long
        Dim SS As Long
        Dim TS(23) As String
        Dim LS As String = Nothing
        Dim LM As String = Nothing
        Dim LG As String = Nothing
        Dim CP As String = Nothing
        Dim PR As String = vbCr
        Dim QT As String = Chr(34)
        Dim OID As String = Nothing
        Dim CatX As String
        Dim BPAGE As String = Nothing

        Try
            ' If the old listing file cannot be deleted, the selection is abandoned before any
            ' state is reset.
            If My.Computer.FileSystem.FileExists(Form1.Datapath & "BookText.html") Then Kill(Form1.Datapath & "BookText.html")
        Catch : Exit Sub
        End Try
        Try
            BPAGE = "<html>" & PR & "<head>" & PR & "<title>" & PR & "</title>" & PR & "<link rel=stylesheet href=" & Form1.Datapath & "Default.css type=text/css>" & PR & "</head>" & PR & "<body>"
        Catch : Exit Sub
        End Try
        Panel3.Visible = False

        ' Resets paging and picture IDs and takes every box and label off the form, so no picture
        ' from the previous category remains.
        For XX = 1 To 10000
            PageStart(XX) = Nothing
            PageEnd(XX) = Nothing
            ID(XX) = Nothing
            PB(XX).ImageLocation = Nothing
            Me.Controls.Remove(PB(XX))
            Me.Controls.Remove(LBL(XX))
        Next

        NowOnPage = 1
        NowOnPic = 1
        PageStart(1) = 1
        MaxPics = Nothing
        Panel2.Visible = False
        Button1.Visible = False
        Button2.Visible = False
        ' Nothing converts to index 0 here, so all 150001 entries are cleared.
        Array.Clear(BookWork, Nothing, 150001)

        ' Reads the five-digit category code that AutoLoad appended to the item text.
        CatX = Mid(ComboCat.Text, Len(ComboCat.Text) - 4, 5)
        XX = Nothing
        SS = Nothing
' Scans Form1.Items from 1 up to the first empty entry, copying matching records into BookWork
' from index 1 on. Items after that empty entry are never read.
PickC:  XX = XX + 1
        If Mid(Form1.Items(XX), 1, 5) = CatX Then SS = SS + 1 : BookWork(SS) = Form1.Items(XX)
        If Form1.Items(XX) <> Nothing Then GoTo PickC

        Label2.Visible = True
        Label2.Text = "Generating Information for " & Trim(Str(SS)) & " Entries..."
        Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor

        ' The first fifteen characters hold fixed-width category, manufacturer and group codes, so
        ' sorting groups the records and each heading is written once per change.
        Array.Sort(BookWork)
        SS = Nothing
Go:     If BookWork(SS) <> Nothing Then
            ' Each record must have at least 23 fields, because fields up to index 22 are read.
            TS = BookWork(SS).Split("|")
            ' A "-" in character 8 of field 22 marks a record with no picture. Otherwise its first
            ' seven characters become the picture ID.
            If Mid(TS(22), 8, 1) <> "-" Then
                MaxPics = MaxPics + 1
                ID(MaxPics) = Trim(Mid(TS(22), 1, 7))
                If TS(19) <> Nothing Then
                    ToolTip1.SetToolTip(PB(MaxPics), "Photo Source(s):" & vbCr & TS(19))
                Else
                    ToolTip1.SetToolTip(PB(MaxPics), "Photo Source(s):" & vbCr & "Private Collection or Archive")
                End If
            End If

            ' A new category clears the remembered manufacturer and group, so their headings
            ' repeat under it.
            If Mid(BookWork(SS), 1, 5) <> LS Then
                LS = Mid(BookWork(SS), 1, 5)
                LM = Nothing
                LG = Nothing
                BPAGE = BPAGE & "<span class=" & QT & "BookCat" & QT & ">" & HtmlText(Form1.CatNames(Val(Mid(BookWork(SS), 1, 5)))) & "</span><br>"
            End If
            If Mid(BookWork(SS), 6, 5) <> LM Then
                LM = Mid(BookWork(SS), 6, 5)
                LG = Nothing
                ' A manufacturer or group named "-" gets only a line break instead of a heading.
                If Not Form1.MfgNames(Val(Mid(BookWork(SS), 6, 5))) = "-" Then
                    CP = Form1.MfgNames(Val(Mid(BookWork(SS), 6, 5))).Replace("- ", "")
                    BPAGE = BPAGE & "<br><span class=" & QT & "BookMfg" & QT & ">" & HtmlText(CP) & "</span><br>"
                Else
                    BPAGE = BPAGE & "<br>"
                End If
            End If
            If Mid(BookWork(SS), 11, 5) <> LG Then
                LG = Mid(BookWork(SS), 11, 5)
                If Not Form1.GrpNames(Val(Mid(BookWork(SS), 11, 5))) = "-" Then
                    BPAGE = BPAGE & "<br><span class=" & QT & "BookGrp" & QT & ">" & HtmlText(Form1.GrpNames(Val(Mid(BookWork(SS), 11, 5)))) & "</span><br>"
                Else
                    BPAGE = BPAGE & "<br>"
                End If
            End If

            ' Spaces in the seven-character catalog number become zeros, so "   1234" shows as
            ' "0001234".
            CP = "<span class=" & QT & "BookCatNo" & QT & ">" & HtmlText(Mid(TS(22), 1, 7).Replace(" ", "0")) & "</span> "
            CP = CP & "<span class=" & QT & "BookName" & QT & ">" & HtmlText(TS(1)) & "</span>"
            If TS(9) <> Nothing Then CP = CP & "<span class=" & QT & "BookPartNo" & QT & "> (" & HtmlText(TS(9)) & ")</span>"
            If TS(2) <> Nothing Then CP = CP & "<span class=" & QT & "BookDetail" & QT & ">, " & HtmlText(TS(2)) & "</span>"
            If TS(3) <> Nothing Then CP = CP & "<span class=" & QT & "BookVariation" & QT & ">, " & HtmlText(TS(3)) & "</span>"
            ' The six-digit photo tag is added only when MaxPics has changed since the last tag,
            ' so only the first record after each new picture carries it. MaxPics 7 gives
            ' "[000007]", and records before any picture get no tag.
            If Trim(Str(MaxPics)) <> "0" And Not OID = Trim(Str(MaxPics)) Then OID = Trim(Str(MaxPics)) : CP = CP & " <span class=" & QT & "BookPhotoID" & QT & "> [" & IIf(MaxPics < 10, "0", "") & IIf(MaxPics < 100, "0", "") & IIf(MaxPics < 1000, "0", "") & IIf(MaxPics < 10000, "0", "") & IIf(MaxPics < 100000, "0", "") & Trim(Str(MaxPics)) & "]</span>"
            If TS(5) <> Nothing Then CP = CP & "<span class=" & QT & "BookAsst" & QT & "> Assortment: " & HtmlText(TS(5)) & "</span>"
            If TS(6) <> Nothing Then CP = CP & "<span class=" & QT & "BookPartNo" & QT & "> Part No.: " & HtmlText(TS(6)) & "</span>"
            If TS(8) <> Nothing Then CP = CP & "<span class=" & QT & "BookISBN" & QT & ">, ISBN: " & HtmlText(TS(8)) & "</span>"
            If TS(7) <> Nothing Then CP = CP & "<span class=" & QT & "BookUPC" & QT & ">, UPC: " & HtmlText(TS(7)) & "</span>"
            If TS(10) <> Nothing Then CP = CP & "<span class=" & QT & "BookLtd" & QT & "> limited to " & HtmlText(TS(10)) & "</span>"
            If UCase(TS(11)) = "Y" Then CP = CP & "<span class=" & QT & "BookNumbered" & QT & ">, numbered</span>"
            If TS(12) <> Nothing Then CP = CP & "<span class=" & QT & "BookYear" & QT & "> (" & HtmlText(TS(12)) & ")</span>"
            If TS(13) <> Nothing Then CP = CP & "<span class=" & QT & "BookExclusive" & QT & ">; exclusive to " & HtmlText(TS(13)) & "</span>"
            ' Values without a decimal point get ".00". A range is shown only when the two values
            ' differ, so "12" and "20.5" give "$12.00 - $20.5".
            If InStr(TS(14), ".") = 0 Then TS(14) = TS(14) & ".00"
            If InStr(TS(17), ".") = 0 Then TS(17) = TS(17) & ".00"
            If TS(14) <> TS(17) Then
                CP = CP & "<span class=" & QT & "BookValue" & QT & "> ... value: $" & HtmlText(TS(14)) & " - $" & HtmlText(TS(17)) & "</span>"
            Else
                CP = CP & "<span class=" & QT & "BookValue" & QT & "> ... value: $" & HtmlText(TS(14)) & "</span>"
            End If
            CP = CP.Replace("^", "")

            BPAGE = BPAGE & CP & "<br>"

        End If
        SS = SS + 1
        If SS <= 150000 Then GoTo Go

        ' Writes the whole listing in one line, and the browser then loads it.
        FileOpen(1, Form1.Datapath & "BookText.html", OpenMode.Output)
        PrintLine(1, BPAGE)
        FileClose(1)
        BPAGE = Nothing
        Cursor.Current = Cursors.Default

        WebBrowser1.Navigate(Form1.Datapath & "BookText.html")
        MakeScreen()
    End Sub
    ''' <summary>
    ''' Encodes characters such as &amp;, &lt;, &gt; and quotes so that record text cannot break the
    ''' generated markup.
    ''' </summary>
    Private Function HtmlText(ByVal Value As String) As String
        Return System.Net.WebUtility.HtmlEncode(Value)
    End Function
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Cursor.Current = Cursors.WaitCursor
        NowOnPage = NowOnPage + 1
        Button1.Visible = False
        Button2.Visible = False
        ' The next page's downloads start with its first picture, the last page's overflow one.
        NowOnPic = PageStart(NowOnPage)
        For X = 1 To 10000
            ' Takes every picture and label off the form so only the new page's controls are added
            ' back.
            Me.Controls.Remove(PB(X))
            Me.Controls.Remove(LBL(X))
        Next
        MakeScreen()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Cursor.Current = Cursors.WaitCursor
        ' Earlier pages always have PageEnd set, so MakeScreen redraws them from stored positions
        ' without downloading.
        NowOnPage = NowOnPage - 1
        Button1.Visible = False
        Button2.Visible = False
        NowOnPic = NowOnPic - 1
        For X = 1 To 10000
            Me.Controls.Remove(PB(X))
            Me.Controls.Remove(LBL(X))
        Next
        MakeScreen()
    End Sub
End Class
