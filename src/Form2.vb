''' <summary>
''' Shows up to twelve collection records one at a time and lets the user edit each record's
''' acquisition date, amount paid, condition, photo path and notes, then writes the edited record
''' back into the full database text file. PictureBox1_VisibleChanged does the loading: it reads the
''' config, the whole database, the collection list and the records of Pass.txt into parallel arrays
''' indexed from 1, then displays record RecNow = 1. Button1 saves the current record and moves on,
''' Button2 moves on without saving, and Button3 refills the edit controls from the arrays. Both
''' moving paths return to Form1 after the last record. The two combo handlers compute the same
''' value estimate from the record's four price fields, the chosen grade and a configured currency
''' rate.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Program folder taken from Form1.Path, with a trailing backslash ensured; Config.dat,
    ''' Collection.dat, Pass.txt, nophoto.jpg and the temporary BoxFix.txt are all opened relative
    ''' to it.
    ''' </summary>
    Public Path As String
    ''' <summary>
    ''' Folder of Database.dat, taken from the first line of Config.dat with a trailing backslash
    ''' added when missing.
    ''' </summary>
    Public DataPath As String
    ''' <summary>
    ''' Index of the record on screen into every X array; the loader sets it to 1, and the moving
    ''' paths stop at 12 or at the first slot whose category is Nothing.
    ''' </summary>
    Public RecNow As Integer
    ''' <summary>
    ''' Every line of Database.dat, starting at slot 0; a save replaces one slot at Val(XCollRec)
    ''' and rewrites the file from the slots that are not Nothing. It is declared without a type, so
    ''' its elements are Object.
    ''' </summary>
    Public Collection(150000)
    ''' <summary>
    ''' One line of each Pass.txt record is read into this single field, not into an array, so each
    ''' record read overwrites the value before it; the loader compares it with "0".
    ''' </summary>
    Public PhotoStatus As String
    ''' <summary>
    ''' The X arrays are parallel: slot n of each one belongs to the same record. The loader fills
    ''' them from slot 1, so slot 0 stays Nothing, and a Nothing category in the next slot marks the
    ''' end of the run.
    ''' </summary>
    Public XCategory(12) As String
    Public XManufacturer(12) As String
    Public XGroup(12) As String
    Public XName(12) As String
    Public XDetail(12) As String
    Public XVariation(12) As String
    Public XWave(12) As String
    Public XAsst(12) As String
    Public XPartNo(12) As String
    Public XUPC(12) As String
    Public XISBN(12) As String
    Public XNIS(12) As String
    Public XProduced(12) As String
    Public XNumbered(12) As String
    Public XYear(12) As String
    Public XExclusive(12) As String
    ''' <summary>
    ''' XLMC, XLWP, XMIP and XMISP are the prices the estimate handlers read with Val, for Opened
    ''' used, Opened with package used, Opened with package not used and Unopened respectively.
    ''' </summary>
    Public XLMC(12) As String
    Public XLWP(12) As String
    Public XMIP(12) As String
    Public XMISP(12) As String
    Public XDataC(12) As String
    Public XPhotoC(12) As String
    Public XBookNo(12) As String
    Public XPageNo(12) As String
    ''' <summary>
    ''' File stem of the catalog image; it is lower-cased and given the suffix "a.jpg".
    ''' </summary>
    Public XImg(12) As String
    ''' <summary>
    ''' Record number that a save left-pads with zeros to six characters inside the saved line.
    ''' </summary>
    Public XRecNo(12) As String
    ''' <summary>
    ''' Two-character collection number used by a save when MoveTo has no selection.
    ''' </summary>
    Public XCollNo(12) As String
    ''' <summary>
    ''' Date text given to DateTimePicker1; the loader rewrites it in dotted day-first order when
    ''' the clock text uses dots.
    ''' </summary>
    Public XAcq(12) As String
    ''' <summary>
    ''' Slot in Collection whose database line a save of this record replaces.
    ''' </summary>
    Public XCollRec(12) As String
    ''' <summary>
    ''' XCnd1 holds a packaging letter A to D. XCnd2 holds one grade digit, where "0" stands for
    ''' grade 10.
    ''' </summary>
    Public XCnd1(12) As String
    Public XCnd2(12) As String
    ''' <summary>
    ''' Amount paid as an eight-character, zero-padded text such as "00012.50"; display code strips
    ''' it in place.
    ''' </summary>
    Public XPaid(12) As String
    ''' <summary>
    ''' Photo path typed by the user; when it is present it replaces the catalog image.
    ''' </summary>
    Public XURL(12) As String
    ''' <summary>
    ''' Notes in which tabs stand for line breaks, since each record field must fit on one line of
    ''' Pass.txt and Database.dat.
    ''' </summary>
    Public XNotes(12) As String
    ''' <summary>
    ''' Base for catalog images: the local catalog folder if it exists, otherwise a fixed web
    ''' address.
    ''' </summary>
    Public ImagePath As String
    Public LineIn As String
    Public Cfg(25) As String

    ''' <summary>
    ''' Moves to the next record without saving anything typed for the current one, or returns to
    ''' Form1 when there is no next record.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim NameLine, ReturnNow As String
        ' A lone carriage return is the only line break used in the DownLow text.
        ReturnNow = Chr(13)
        ' Slot 12 is the last slot of the arrays, so there is nowhere to move; Form1 is shown
        ' again before this form closes.
        If RecNow = 12 Then
            Form1.Visible = True
            Me.Close()
            Exit Sub
        End If
        ' A Nothing category means fewer than twelve records were loaded and the run is over.
        If XCategory(RecNow + 1) = Nothing Then
            Form1.Visible = True
            Me.Close()
            Exit Sub
        End If
        If RecNow < 12 And XCategory(RecNow + 1) <> Nothing Then
            RecNow = RecNow + 1
            ' Clears the collection choice so a choice made for the previous record is not used
            ' when this record is saved, because Button1 reads MoveTo.Text.
            MoveTo.Text = Nothing
            ' The header lists the category, then the manufacturer and group unless they are "-",
            ' then a blank line.
            DownLow.Text = XCategory(RecNow) & ReturnNow
            If XManufacturer(RecNow) <> "-" Then
                DownLow.Text = DownLow.Text & XManufacturer(RecNow) & ReturnNow
            End If
            If XGroup(RecNow) <> "-" Then
                DownLow.Text = DownLow.Text & XGroup(RecNow) & ReturnNow
            End If
            DownLow.Text = DownLow.Text & ReturnNow
            ' The optional parts are added in a fixed order. For example, name "Figure", detail
            ' "red", produced "500" and numbered "y" give "Figure, red, 500 made individually
            ' numbered".
            NameLine = XName(RecNow)
            If XNIS(RecNow) <> Nothing Then
                NameLine = NameLine & " [" & XNIS(RecNow) & "]"
            End If
            If XDetail(RecNow) <> Nothing Then
                NameLine = NameLine & ", " & XDetail(RecNow)
            End If
            If XVariation(RecNow) <> Nothing Then
                NameLine = NameLine & ", " & XVariation(RecNow)
            End If
            If XProduced(RecNow) <> Nothing Then
                NameLine = NameLine & ", " & XProduced(RecNow) & " made"
            End If
            ' UCase lets a stored "y" or "Y" count as individually numbered.
            If UCase(XNumbered(RecNow)) = "Y" Then
                NameLine = NameLine & " individually numbered"
            End If
            If XExclusive(RecNow) <> Nothing Then
                NameLine = NameLine & ", exclusive to " & XExclusive(RecNow)
            End If
            If XYear(RecNow) <> Nothing Then
                NameLine = NameLine & " (" & XYear(RecNow) & ")"
            End If
            NameLine = NameLine & ReturnNow
            DownLow.Text = DownLow.Text & NameLine
            ' NameLine is reused for the identifier block; this block and its trailing blank line
            ' are added only if at least one of wave, assortment, part number, UPC or ISBN is
            ' present.
            NameLine = Nothing
            If XWave(RecNow) <> Nothing Then
                NameLine = NameLine & "Production Wave: " & XWave(RecNow) & ReturnNow
            End If
            If XAsst(RecNow) <> Nothing Then
                NameLine = NameLine & "Assortment: " & XAsst(RecNow) & ReturnNow
            End If
            If XPartNo(RecNow) <> Nothing Then
                NameLine = NameLine & "Part Number: " & XPartNo(RecNow) & ReturnNow
            End If
            If XUPC(RecNow) <> Nothing Then
                NameLine = NameLine & "UPC: " & XUPC(RecNow) & ReturnNow
            End If
            If XISBN(RecNow) <> Nothing Then
                NameLine = NameLine & "ISBN: " & XISBN(RecNow) & ReturnNow
            End If
            If NameLine <> Nothing Then
                NameLine = NameLine & ReturnNow
                DownLow.Text = DownLow.Text & NameLine
                NameLine = Nothing
            End If
            If XDataC(RecNow) <> Nothing Then
                NameLine = NameLine & "Data Contributors:" & ReturnNow & XDataC(RecNow) & ReturnNow
            End If
            If XPhotoC(RecNow) <> Nothing Then
                NameLine = NameLine & "Photo Contributors:" & ReturnNow & XPhotoC(RecNow) & ReturnNow
            End If
            If XBookNo(RecNow) <> Nothing Then
                NameLine = NameLine & "Photos in Book: " & XBookNo(RecNow) & ", Page:" & XPageNo(RecNow) & ReturnNow
            End If
            ' The label is shown together with the catalog image and hidden again when a typed
            ' photo path replaces it. For example, XImg "AB12" loads "ab12a.jpg" from ImagePath.
            CatalogPhoto1.Visible = False
            PictureBox1.ImageLocation = ImagePath & LCase(XImg(RecNow)) & "a.jpg"
            CatalogPhoto1.Visible = True
            If XURL(RecNow) <> Nothing Then
                PictureBox1.ImageLocation = XURL(RecNow)
                CatalogPhoto1.Visible = False
            End If
            ' The box receives the stored path even when it is empty, so a save of an untouched
            ' record keeps an empty path.
            TextBox1.Text = XURL(RecNow)
            DateTimePicker1.Text = XAcq(RecNow)
            Dim X As Integer
            ' This is the same zero-stripping as in the loader; it changes XPaid(RecNow) in place,
            ' so after this the array holds the display form of the amount.
            Do
                X = X + 1
                If Mid(XPaid(RecNow), X, 1) = "0" Then
                    Mid(XPaid(RecNow), X, 1) = " "
                End If
            Loop Until Mid(XPaid(RecNow), X + 1, 1) <> "0"
            XPaid(RecNow) = Trim(XPaid(RecNow))
            If Mid(XPaid(RecNow), 1, 1) = "." Then
                XPaid(RecNow) = "0" & XPaid(RecNow)
            End If
            TextBox2.Text = XPaid(RecNow)
            ' Unopened, Opened, has package, not used, Opened, has package, used, Opened, used
            If XCnd1(RecNow) = "A" Then
                ComboBox1.Text = "Unopened"
            End If
            If XCnd1(RecNow) = "B" Then
                ComboBox1.Text = "Opened, has package, not used"
            End If
            If XCnd1(RecNow) = "C" Then
                ComboBox1.Text = "Opened, has package, used"
            End If
            If XCnd1(RecNow) = "D" Then
                ComboBox1.Text = "Opened, used"
            End If
            ' 10 (Perfect, flawless), 09 (Typical 'new' from store), 08, 07 (Average), 06, 05 (Poor), 04 (Missing pieces), 03 (Broken), 02, 01
            If XCnd2(RecNow) = "0" Then
                ComboBox2.Text = "10 (Perfect, flawless)"
            End If
            If XCnd2(RecNow) = "9" Then
                ComboBox2.Text = "09 (Typical 'new' from store)"
            End If
            If XCnd2(RecNow) = "8" Then
                ComboBox2.Text = "08"
            End If
            If XCnd2(RecNow) = "7" Then
                ComboBox2.Text = "07 (Average)"
            End If
            If XCnd2(RecNow) = "6" Then
                ComboBox2.Text = "06"
            End If
            If XCnd2(RecNow) = "5" Then
                ComboBox2.Text = "05 (Poor)"
            End If
            If XCnd2(RecNow) = "4" Then
                ComboBox2.Text = "04 (Missing pieces)"
            End If
            If XCnd2(RecNow) = "3" Then
                ComboBox2.Text = "03 (Broken)"
            End If
            If XCnd2(RecNow) = "2" Then
                ComboBox2.Text = "02"
            End If
            If XCnd2(RecNow) = "1" Then
                ComboBox2.Text = "01"
            End If
            RichTextBox1.Text = XNotes(RecNow)
            ' Stored tabs become line feeds so the notes show as separate lines; a save turns them
            ' back into tabs.
            RichTextBox1.Text = RichTextBox1.Text.Replace(Chr(9), Chr(10))
        End If
        ' Carets are removed from the header shown to the user; the arrays keep them.
        LineIn = DownLow.Text
        DownLow.Text = LineIn.Replace("^", "")
    End Sub

    ''' <summary>
    ''' Loader: each time PictureBox1 changes visibility, RecNow goes back to 1 and everything is
    ''' read again from disk, so edits not yet saved are lost.
    ''' </summary>
    Private Sub PictureBox1_VisibleChanged(sender As Object, e As EventArgs) Handles PictureBox1.VisibleChanged
        Dim NameLine, ReturnNow As String
        ReturnNow = Chr(13)
        NameLine = ""
        RecNow = 1
        Dim X As Integer
        Dim DS As String
        ' LT records the clock's date style: 0 when the current date text contains "/", 1 when it
        ' contains "." (checked second, so a dot wins), and it stays 100 when it contains neither.
        Dim LT As Integer = 100
        DS = CStr(Now)
        If InStr(1, DS, "/") > 0 Then
            LT = 0
        End If
        If InStr(1, DS, ".") > 0 Then
            LT = 1
        End If
        ' The counts 150001 and 13 match the declared sizes, so each array is cleared from end to
        ' end before it is reloaded.
        System.Array.Clear(Collection, 0, 150001)
        System.Array.Clear(XCategory, 0, 13)
        System.Array.Clear(XManufacturer, 0, 13)
        System.Array.Clear(XGroup, 0, 13)
        System.Array.Clear(XName, 0, 13)
        System.Array.Clear(XDetail, 0, 13)
        System.Array.Clear(XVariation, 0, 13)
        System.Array.Clear(XWave, 0, 13)
        System.Array.Clear(XAsst, 0, 13)
        System.Array.Clear(XPartNo, 0, 13)
        System.Array.Clear(XUPC, 0, 13)
        System.Array.Clear(XISBN, 0, 13)
        System.Array.Clear(XNIS, 0, 13)
        System.Array.Clear(XProduced, 0, 13)
        System.Array.Clear(XNumbered, 0, 13)
        System.Array.Clear(XYear, 0, 13)
        System.Array.Clear(XExclusive, 0, 13)
        System.Array.Clear(XLMC, 0, 13)
        System.Array.Clear(XLWP, 0, 13)
        System.Array.Clear(XMIP, 0, 13)
        System.Array.Clear(XMISP, 0, 13)
        System.Array.Clear(XDataC, 0, 13)
        System.Array.Clear(XPhotoC, 0, 13)
        System.Array.Clear(XBookNo, 0, 13)
        System.Array.Clear(XPageNo, 0, 13)
        System.Array.Clear(XImg, 0, 13)
        System.Array.Clear(XRecNo, 0, 13)
        System.Array.Clear(XCollNo, 0, 13)
        System.Array.Clear(XAcq, 0, 13)
        System.Array.Clear(XCollRec, 0, 13)
        System.Array.Clear(XCnd1, 0, 13)
        System.Array.Clear(XCnd2, 0, 13)
        System.Array.Clear(XPaid, 0, 13)
        System.Array.Clear(XURL, 0, 13)
        System.Array.Clear(XNotes, 0, 13)
        MoveTo.Items.Clear()
        ' Catalog images come from the local folder when it exists and from the fixed web address
        ' otherwise.
        Dim CatalogInst As Boolean = My.Computer.FileSystem.DirectoryExists("C:\StarWars\swc\almanac")
        If CatalogInst = False Then
            ImagePath = "http://www.photo-catalog.example/mdp/"
        Else
            ImagePath = "C:\StarWars\swc\almanac\"
        End If
        Path = Form1.Path
        ' A trailing backslash is added so the file names below can be appended directly.
        If Microsoft.VisualBasic.Right(Path, 1) <> "\" Then Path = Path & "\"
        ' Exactly 25 lines are read, so Config.dat needs at least that many.
        FileOpen(93, Path & "Config.dat", OpenMode.Input)
        For X = 1 To 25
            Cfg(X) = LineInput(93)
        Next
        FileClose(93)
        DataPath = Cfg(1)
        If Microsoft.VisualBasic.Right(DataPath, 1) <> "\" Then DataPath = DataPath & "\"
        ' Starting at -1 puts the first database line in slot 0, which keeps slot numbers equal to
        ' zero-based line positions, the positions XCollRec refers to.
        X = -1
        FileOpen(1, DataPath & "Database.dat", OpenMode.Input)
        Do
            X = X + 1
            Collection(X) = LineInput(1)
        Loop Until EOF(1)
        FileClose(1)
        ' The blank first item lets the user pick "no choice", which makes a save fall back to
        ' XCollNo.
        MoveTo.Items.Add("")
        FileOpen(1, Path & "Collection.dat", OpenMode.Input)
        X = 0
        Do
            X = X + 1
            DS = LineInput(1) & Space(500) & "00" & Trim(Str(X))
            MoveTo.Items.Add(DS)
        Loop Until EOF(1)
        FileClose(1)
        ' Each record in Pass.txt is 35 lines in the fixed order read below, and records follow
        ' one another until the end of the file.
        FileOpen(1, Path & "Pass.txt", OpenMode.Input)
        X = 0
        Do
            X = X + 1
            XCategory(X) = LineInput(1)
            XManufacturer(X) = LineInput(1)
            XGroup(X) = LineInput(1)
            XName(X) = LineInput(1)
            PhotoStatus = LineInput(1)
            XDetail(X) = LineInput(1)
            XVariation(X) = LineInput(1)
            XWave(X) = LineInput(1)
            XAsst(X) = LineInput(1)
            XPartNo(X) = LineInput(1)
            XUPC(X) = LineInput(1)
            XISBN(X) = LineInput(1)
            XNIS(X) = LineInput(1)
            XProduced(X) = LineInput(1)
            XNumbered(X) = LineInput(1)
            XYear(X) = LineInput(1)
            XExclusive(X) = LineInput(1)
            XLMC(X) = LineInput(1)
            XLWP(X) = LineInput(1)
            XMIP(X) = LineInput(1)
            XMISP(X) = LineInput(1)
            XDataC(X) = LineInput(1)
            XPhotoC(X) = LineInput(1)
            XBookNo(X) = LineInput(1)
            XPageNo(X) = LineInput(1)
            XImg(X) = LineInput(1)
            XRecNo(X) = LineInput(1)
            XCollNo(X) = LineInput(1)
            XAcq(X) = LineInput(1)
            ' When dates use dots, text shaped ab/cd/efgh becomes cd.ab.efgh, so the first two
            ' two-digit parts swap places; a save swaps them back.
            If LT = 1 Then
                XAcq(X) = Mid(XAcq(X), 4, 2) & "." & Mid(XAcq(X), 1, 2) & "." & Mid(XAcq(X), 7, 4)
            End If
            XCollRec(X) = LineInput(1)
            XCnd1(X) = LineInput(1)
            XCnd2(X) = LineInput(1)
            ' The amount is trimmed when read so that the zero-stripping below starts at the first
            ' digit.
            XPaid(X) = Trim(LineInput(1))
            XURL(X) = LineInput(1)
            XNotes(X) = LineInput(1)
        Loop Until EOF(1)
        FileClose(1)
        ' Record 1 is displayed with the same layout that Button1 and Button2 build for later
        ' records.
        DownLow.Text = XCategory(RecNow) & ReturnNow
        If XManufacturer(RecNow) <> "-" Then
            DownLow.Text = DownLow.Text & XManufacturer(RecNow) & ReturnNow
        End If
        If XGroup(RecNow) <> "-" Then
            DownLow.Text = DownLow.Text & XGroup(RecNow) & ReturnNow
        End If
        DownLow.Text = DownLow.Text & ReturnNow
        NameLine = XName(RecNow)
        If XNIS(RecNow) <> Nothing Then
            NameLine = NameLine & " [" & XNIS(RecNow) & "]"
        End If
        If XDetail(RecNow) <> Nothing Then
            NameLine = NameLine & ", " & XDetail(RecNow)
        End If
        If XVariation(RecNow) <> Nothing Then
            NameLine = NameLine & ", " & XVariation(RecNow)
        End If
        If XProduced(RecNow) <> Nothing Then
            NameLine = NameLine & ", " & XProduced(RecNow) & " made"
        End If
        If UCase(XNumbered(RecNow)) = "Y" Then
            NameLine = NameLine & " individually numbered"
        End If
        If XExclusive(RecNow) <> Nothing Then
            NameLine = NameLine & ", exclusive to " & XExclusive(RecNow)
        End If
        If XYear(RecNow) <> Nothing Then
            NameLine = NameLine & " (" & XYear(RecNow) & ")"
        End If
        NameLine = NameLine & ReturnNow
        DownLow.Text = DownLow.Text & NameLine
        NameLine = Nothing
        If XWave(RecNow) <> Nothing Then
            NameLine = NameLine & "Production Wave: " & XWave(RecNow) & ReturnNow
        End If
        If XAsst(RecNow) <> Nothing Then
            NameLine = NameLine & "Assortment: " & XAsst(RecNow) & ReturnNow
        End If
        If XPartNo(RecNow) <> Nothing Then
            NameLine = NameLine & "Part Number: " & XPartNo(RecNow) & ReturnNow
        End If
        If XUPC(RecNow) <> Nothing Then
            NameLine = NameLine & "UPC: " & XUPC(RecNow) & ReturnNow
        End If
        If XISBN(RecNow) <> Nothing Then
            NameLine = NameLine & "ISBN: " & XISBN(RecNow) & ReturnNow
        End If
        If NameLine <> Nothing Then
            NameLine = NameLine & ReturnNow
            DownLow.Text = DownLow.Text & NameLine
            NameLine = Nothing
        End If
        If XDataC(RecNow) <> Nothing Then
            NameLine = NameLine & "Data Contributors:" & ReturnNow & XDataC(RecNow) & ReturnNow
        End If
        If XPhotoC(RecNow) <> Nothing Then
            NameLine = NameLine & "Photo Contributors:" & ReturnNow & XPhotoC(RecNow) & ReturnNow
        End If
        If XBookNo(RecNow) <> Nothing Then
            NameLine = NameLine & "Photos in Book: " & XBookNo(RecNow) & ", Page:" & XPageNo(RecNow) & ReturnNow
        End If
        CatalogPhoto1.Visible = False
        PictureBox1.ImageLocation = ImagePath & LCase(XImg(RecNow)) & "a.jpg"
        CatalogPhoto1.Visible = True
        ' Order matters. The catalog image is set first, PhotoStatus "0" replaces it with
        ' nophoto.jpg from the program folder, and a photo text entered by the user overrides
        ' both. The "Catalog Photo" label shows only for the catalog image.
        If PhotoStatus = "0" Then
            PictureBox1.ImageLocation = Path & "nophoto.jpg"
            CatalogPhoto1.Visible = False
        End If
        If XURL(RecNow) <> Nothing Then
            PictureBox1.ImageLocation = XURL(RecNow)
            CatalogPhoto1.Visible = False
        End If
        TextBox1.Text = XURL(RecNow)
        DateTimePicker1.Text = XAcq(RecNow)
        ' X also served as the loop index while reading the files, so it is reset before the scan
        ' over the amount text.
        X = 0
        ' Leading zeros of the stored eight-character amount are blanked and trimmed, and a
        ' leading dot gets one zero back: "00012.50" gives "12.50" and "00000.75" gives "0.75".
        ' Undo repeats the scan on the result, stopping at the first character that is not a
        ' zero, so "12.50" and "10.50" are left unchanged.
        Do
            X = X + 1
            If Mid(XPaid(RecNow), X, 1) = "0" Then
                Mid(XPaid(RecNow), X, 1) = " "
            End If
        Loop Until Mid(XPaid(RecNow), X + 1, 1) <> "0"
        XPaid(RecNow) = Trim(XPaid(RecNow))
        If Mid(XPaid(RecNow), 1, 1) = "." Then
            XPaid(RecNow) = "0" & XPaid(RecNow)
        End If
        TextBox2.Text = XPaid(RecNow)
        ' Unopened, Opened, has package, not used, Opened, has package, used, Opened, used
        If XCnd1(RecNow) = "A" Then
            ComboBox1.Text = "Unopened"
        End If
        If XCnd1(RecNow) = "B" Then
            ComboBox1.Text = "Opened, has package, not used"
        End If
        If XCnd1(RecNow) = "C" Then
            ComboBox1.Text = "Opened, has package, used"
        End If
        If XCnd1(RecNow) = "D" Then
            ComboBox1.Text = "Opened, used"
        End If
        ' 10 (Perfect, flawless), 09 (Typical 'new' from store), 08, 07 (Average), 06, 05 (Poor), 04 (Missing pieces), 03 (Broken), 02, 01
        If XCnd2(RecNow) = "0" Then
            ComboBox2.Text = "10 (Perfect, flawless)"
        End If
        If XCnd2(RecNow) = "9" Then
            ComboBox2.Text = "09 (Typical 'new' from store)"
        End If
        If XCnd2(RecNow) = "8" Then
            ComboBox2.Text = "08"
        End If
        If XCnd2(RecNow) = "7" Then
            ComboBox2.Text = "07 (Average)"
        End If
        If XCnd2(RecNow) = "6" Then
            ComboBox2.Text = "06"
        End If
        If XCnd2(RecNow) = "5" Then
            ComboBox2.Text = "05 (Poor)"
        End If
        If XCnd2(RecNow) = "4" Then
            ComboBox2.Text = "04 (Missing pieces)"
        End If
        If XCnd2(RecNow) = "3" Then
            ComboBox2.Text = "03 (Broken)"
        End If
        If XCnd2(RecNow) = "2" Then
            ComboBox2.Text = "02"
        End If
        If XCnd2(RecNow) = "1" Then
            ComboBox2.Text = "01"
        End If
        RichTextBox1.Text = XNotes(RecNow)
        ' Tabs in the stored notes become line feeds for display.
        RichTextBox1.Text = RichTextBox1.Text.Replace(Chr(9), Chr(10))
        DS = DownLow.Text
        ' Carets are stripped from the displayed header only.
        DownLow.Text = DS.Replace("^", "")
    End Sub

    ''' <summary>
    ''' Undo: refills the photo, path, date, amount, condition and notes controls from the arrays
    ''' for the current record and clears the collection choice; the header text is left as it is.
    ''' PhotoStatus is not checked here.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        CatalogPhoto1.Visible = False
        PictureBox1.ImageLocation = ImagePath & LCase(XImg(RecNow)) & "a.jpg"
        CatalogPhoto1.Visible = True
        If XURL(RecNow) <> Nothing Then
            PictureBox1.ImageLocation = XURL(RecNow)
            CatalogPhoto1.Visible = False
        End If
        TextBox1.Text = XURL(RecNow)
        DateTimePicker1.Text = XAcq(RecNow)
        Dim X As Integer
        Do
            X = X + 1
            If Mid(XPaid(RecNow), X, 1) = "0" Then
                Mid(XPaid(RecNow), X, 1) = " "
            End If
        Loop Until Mid(XPaid(RecNow), X, 1) <> " "
        XPaid(RecNow) = Trim(XPaid(RecNow))
        If Mid(XPaid(RecNow), 1, 1) = "." Then
            XPaid(RecNow) = "0" & XPaid(RecNow)
        End If
        TextBox2.Text = XPaid(RecNow)
        ' Unopened, Opened, has package, not used, Opened, has package, used, Opened, used
        If XCnd1(RecNow) = "A" Then
            ComboBox1.Text = "Unopened"
        End If
        If XCnd1(RecNow) = "B" Then
            ComboBox1.Text = "Opened, has package, not used"
        End If
        If XCnd1(RecNow) = "C" Then
            ComboBox1.Text = "Opened, has package, used"
        End If
        If XCnd1(RecNow) = "D" Then
            ComboBox1.Text = "Opened, used"
        End If
        ' 10 (Perfect, flawless), 09 (Typical 'new' from store), 08, 07 (Average), 06, 05 (Poor), 04 (Missing pieces), 03 (Broken), 02, 01
        If XCnd2(RecNow) = "0" Then
            ComboBox2.Text = "10 (Perfect, flawless)"
        End If
        If XCnd2(RecNow) = "9" Then
            ComboBox2.Text = "09 (Typical 'new' from store)"
        End If
        If XCnd2(RecNow) = "8" Then
            ComboBox2.Text = "08"
        End If
        If XCnd2(RecNow) = "7" Then
            ComboBox2.Text = "07 (Average)"
        End If
        If XCnd2(RecNow) = "6" Then
            ComboBox2.Text = "06"
        End If
        If XCnd2(RecNow) = "5" Then
            ComboBox2.Text = "05 (Poor)"
        End If
        If XCnd2(RecNow) = "4" Then
            ComboBox2.Text = "04 (Missing pieces)"
        End If
        If XCnd2(RecNow) = "3" Then
            ComboBox2.Text = "03 (Broken)"
        End If
        If XCnd2(RecNow) = "2" Then
            ComboBox2.Text = "02"
        End If
        If XCnd2(RecNow) = "1" Then
            ComboBox2.Text = "01"
        End If
        RichTextBox1.Text = XNotes(RecNow)
        RichTextBox1.Text = RichTextBox1.Text.Replace(Chr(9), Chr(10))
        ' The collection choice is cleared too, so a save after Undo uses XCollNo.
        MoveTo.Text = Nothing
    End Sub

    ''' <summary>
    ''' Save: checks and reformats the amount, cleans the path and notes, builds one fixed-layout
    ''' database line, writes it into Collection, rewrites Database.dat, then moves on as Button2
    ''' does. If the amount is refused, nothing is written and the form stays on the same record.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Save and Close / Next Item 
        Dim NameLine, ReturnNow As String
        Dim X, XC, sw As Integer
        Dim RefCode As String = Nothing
        Dim DS As String
        Dim LT As Integer = 100
        ' The same date-style check as in the loader; it decides how the date is turned back into
        ' digits.
        DS = CStr(Now)
        XC = 0
        ReturnNow = Chr(13)
        If InStr(1, DS, "/") > 0 Then
            LT = 0
        End If
        If InStr(1, DS, ".") > 0 Then
            LT = 1
        End If
        TextBox2.Text = Trim(TextBox2.Text)
        NameLine = Nothing
        sw = Len(TextBox2.Text)
        X = 1
        ' Only digits and the first dot are kept, and XC counts every dot. For example, "$12.5"
        ' gives "12.5" with XC = 1, and "1,234.50" gives "1234.50".
        While X <= sw
            If Asc(Mid(TextBox2.Text, X, 1)) >= 48 And Asc(Mid(TextBox2.Text, X, 1)) <= 57 Then
                NameLine = NameLine & Mid(TextBox2.Text, X, 1)
            End If
            If Mid(TextBox2.Text, X, 1) = "." And XC = 0 Then
                NameLine = NameLine & Mid(TextBox2.Text, X, 1)
            End If
            If Mid(TextBox2.Text, X, 1) = "." Then XC = XC + 1
            X = X + 1
        End While
        ' A whole amount gets ".00", so "7" becomes "7.00".
        If XC = 0 Then
            NameLine = NameLine & ".00"
        End If
        ' An amount with more than one dot, or with more than the five digits before it that the
        ' eight-character field holds, is refused and nothing is written; the box keeps what the
        ' user typed so it can be corrected.
        If XC > 1 Or InStr(NameLine, ".") > 6 Then
            MessageBox.Show("Unable to decipher the amount you paid for this item." & ReturnNow & "This record is NOT SAVED. Please correct the value and try again.")
        Else
            ' Adding "00" guarantees at least two characters after the dot. For example, "12.5"
            ' becomes "12.500" and then "12.50", and "12.345" becomes "12.34500" and then "12.34",
            ' so extra decimals are cut off without rounding.
            NameLine = NameLine & "00"
            X = 0
            TextBox2.Text = ""
            ' Copies the digits before the dot, then the dot and exactly two digits are appended.
            Do
                X = X + 1
                If Mid(NameLine, X, 1) <> "." Then
                    TextBox2.Text = TextBox2.Text & Mid(NameLine, X, 1)
                End If
            Loop Until Mid(NameLine, X, 1) = "."
            TextBox2.Text = TextBox2.Text + Mid(NameLine, X, 3)
            ' Left-pads with zeros to the fixed eight characters: "12.50" becomes "00012.50" and
            ' "7.00" becomes "00007.00". The check above keeps the text at eight characters or
            ' fewer.
            Do
                If Len(TextBox2.Text) < 8 Then
                    TextBox2.Text = "0" & TextBox2.Text
                End If
            Loop Until Len(TextBox2.Text) = 8
            ' Double quotes become two apostrophes, and pipes become slashes, because "|" ends the
            ' path and notes fields of the saved line.
            TextBox1.Text = Replace(TextBox1.Text, Chr(34), "''")
            RichTextBox1.Text = Replace(RichTextBox1.Text, Chr(34), "''")
            TextBox1.Text = Replace(TextBox1.Text, "|", "/")
            RichTextBox1.Text = Replace(RichTextBox1.Text, "|", "/")
            ' A round trip through a temporary file: each non-blank line read back is trimmed and
            ' joined to the others with one space, so a path spread over several lines becomes one
            ' line.
            FileOpen(1, Path & "BoxFix.txt", OpenMode.Output)
            PrintLine(1, TextBox1.Text)
            FileClose(1)
            TextBox1.Text = Nothing
            FileOpen(1, Path & "BoxFix.txt", OpenMode.Input)
            Do
                NameLine = LineInput(1)
                If Len(Trim(NameLine)) > 0 Then
                    TextBox1.Text = TextBox1.Text & Trim(NameLine) & " "
                End If
            Loop Until EOF(1)
            FileClose(1)
            TextBox1.Text = Trim(TextBox1.Text)

            ' Line feeds and carriage returns become tabs before the round trip, so the notes
            ' reach the saved line as one line; a CR LF pair becomes two tabs.
            RichTextBox1.Text = RichTextBox1.Text.Replace(Chr(10), Chr(9))
            RichTextBox1.Text = RichTextBox1.Text.Replace(Chr(13), Chr(9))
            RichTextBox1.Text = Trim(RichTextBox1.Text)
            FileOpen(1, Path & "BoxFix.txt", OpenMode.Output)
            PrintLine(1, RichTextBox1.Text)
            FileClose(1)
            RichTextBox1.Text = Nothing
            FileOpen(1, Path & "BoxFix.txt", OpenMode.Input)
            Do
                NameLine = LineInput(1)
                If Len(Trim(NameLine)) > 0 Then
                    RichTextBox1.Text = RichTextBox1.Text & Trim(NameLine) & " "
                End If
            Loop Until EOF(1)
            FileClose(1)
            RichTextBox1.Text = Trim(RichTextBox1.Text)
            ' The temporary file is deleted once both texts have been cleaned.
            Kill(Path & "BoxFix.txt")
            ' The line starts with a two-character collection number: the last two characters of
            ' the chosen collection item, or XCollNo when nothing was chosen.
            If MoveTo.Text <> Nothing Then
                RefCode = Mid(MoveTo.Text, Len(MoveTo.Text) - 1, 2)
            Else
                RefCode = XCollNo(RecNow)
            End If
            ' Eight date digits follow. LT 0 takes picker characters 1-2, 4-5 and 7-10 as they
            ' are; LT 1 swaps the first two pairs, which undoes the swap made at load time, so
            ' both date styles store the same order. LT 100 adds no date.
            If LT = 0 Then
                RefCode = RefCode & Mid(DateTimePicker1.Text, 1, 2) & Mid(DateTimePicker1.Text, 4, 2) & Mid(DateTimePicker1.Text, 7, 4)
            End If
            If LT = 1 Then
                RefCode = RefCode & Mid(DateTimePicker1.Text, 4, 2) & Mid(DateTimePicker1.Text, 1, 2) & Mid(DateTimePicker1.Text, 7, 4)
            End If
            ' The record number is left-padded to six characters, for example "42" becomes
            ' "000042".
            NameLine = XRecNo(RecNow)
            Do
                If Len(NameLine) <> 6 Then
                    NameLine = "0" & NameLine
                End If
            Loop Until Len(NameLine) = 6
            RefCode = RefCode & NameLine
            ' The condition text becomes its letter A to D; text that matches none of them adds no
            ' letter.
            If ComboBox1.Text = "Unopened" Then
                RefCode = RefCode & "A"
            End If
            If ComboBox1.Text = "Opened, has package, not used" Then
                RefCode = RefCode & "B"
            End If
            If ComboBox1.Text = "Opened, has package, used" Then
                RefCode = RefCode & "C"
            End If
            If ComboBox1.Text = "Opened, used" Then
                RefCode = RefCode & "D"
            End If
            ' The grade digit is the second character of the grade text ("10 (Perfect, flawless)"
            ' gives "0" and "07 (Average)" gives "7"), followed by the eight-character amount, the
            ' path, "|", the notes and "|". In all, 26 fixed characters come before the path.
            RefCode = RefCode & Mid(ComboBox2.Text, 2, 1) & TextBox2.Text & TextBox1.Text & "|" & RichTextBox1.Text & "|"
            ' Only the slot named by XCollRec changes; every other database line keeps its text.
            Collection(Val(XCollRec(RecNow))) = RefCode
            ' The whole file is rewritten in slot order, and slots that are Nothing are left out.
            FileOpen(1, DataPath & "Database.dat", OpenMode.Output)
            X = 0
            Do
                If Collection(X) <> Nothing Then
                    PrintLine(1, Collection(X))
                End If
                X = X + 1
            Loop Until X = 150001
            FileClose(1)

            ' After a save, the same end-of-run checks and display steps as in Button2 apply.
            If RecNow = 12 Then
                ' ending program operation
                Form1.Visible = True
                Me.Close()
            ElseIf XCategory(RecNow + 1) = Nothing Then
                ' the next record does not exist
                Form1.Visible = True
                Me.Close()
            ElseIf RecNow < 12 And XCategory(RecNow + 1) <> Nothing Then
                ' running next record
                RecNow = RecNow + 1
                ' The collection choice is cleared so that it belongs only to the record just
                ' saved.
                MoveTo.Text = Nothing
                DownLow.Text = XCategory(RecNow) & ReturnNow
                If XManufacturer(RecNow) <> "-" Then
                    DownLow.Text = DownLow.Text & XManufacturer(RecNow) & ReturnNow
                End If
                If XGroup(RecNow) <> "-" Then
                    DownLow.Text = DownLow.Text & XGroup(RecNow) & ReturnNow
                End If
                DownLow.Text = DownLow.Text & ReturnNow
                NameLine = XName(RecNow)
                If XNIS(RecNow) <> Nothing Then
                    NameLine = NameLine & " [" & XNIS(RecNow) & "]"
                End If
                If XDetail(RecNow) <> Nothing Then
                    NameLine = NameLine & ", " & XDetail(RecNow)
                End If
                If XVariation(RecNow) <> Nothing Then
                    NameLine = NameLine & ", " & XVariation(RecNow)
                End If
                If XProduced(RecNow) <> Nothing Then
                    NameLine = NameLine & ", " & XProduced(RecNow) & " made"
                End If
                If UCase(XNumbered(RecNow)) = "Y" Then
                    NameLine = NameLine & " individually numbered"
                End If
                If XExclusive(RecNow) <> Nothing Then
                    NameLine = NameLine & ", exclusive to " & XExclusive(RecNow)
                End If
                If XYear(RecNow) <> Nothing Then
                    NameLine = NameLine & " (" & XYear(RecNow) & ")"
                End If
                NameLine = NameLine & ReturnNow
                DownLow.Text = DownLow.Text & NameLine
                NameLine = Nothing
                If XWave(RecNow) <> Nothing Then
                    NameLine = NameLine & "Production Wave: " & XWave(RecNow) & ReturnNow
                End If
                If XAsst(RecNow) <> Nothing Then
                    NameLine = NameLine & "Assortment: " & XAsst(RecNow) & ReturnNow
                End If
                If XPartNo(RecNow) <> Nothing Then
                    NameLine = NameLine & "Part Number: " & XPartNo(RecNow) & ReturnNow
                End If
                If XUPC(RecNow) <> Nothing Then
                    NameLine = NameLine & "UPC: " & XUPC(RecNow) & ReturnNow
                End If
                If XISBN(RecNow) <> Nothing Then
                    NameLine = NameLine & "ISBN: " & XISBN(RecNow) & ReturnNow
                End If
                If NameLine <> Nothing Then
                    NameLine = NameLine & ReturnNow
                    DownLow.Text = DownLow.Text & NameLine
                    NameLine = Nothing
                End If
                If XDataC(RecNow) <> Nothing Then
                    NameLine = NameLine & "Data Contributors:" & ReturnNow & XDataC(RecNow) & ReturnNow
                End If
                If XPhotoC(RecNow) <> Nothing Then
                    NameLine = NameLine & "Photo Contributors:" & ReturnNow & XPhotoC(RecNow) & ReturnNow
                End If
                If XBookNo(RecNow) <> Nothing Then
                    NameLine = NameLine & "Photos in Book: " & XBookNo(RecNow) & ", Page:" & XPageNo(RecNow) & ReturnNow
                End If
                CatalogPhoto1.Visible = False
                PictureBox1.ImageLocation = ImagePath & LCase(XImg(RecNow)) & "a.jpg"
                CatalogPhoto1.Visible = True
                If XURL(RecNow) <> Nothing Then
                    PictureBox1.ImageLocation = XURL(RecNow)
                    CatalogPhoto1.Visible = False
                End If
                TextBox1.Text = XURL(RecNow)
                DateTimePicker1.Text = XAcq(RecNow)
                X = 0
                Do
                    X = X + 1
                    If Mid(XPaid(RecNow), X, 1) = "0" Then
                        Mid(XPaid(RecNow), X, 1) = " "
                    End If
                Loop Until Mid(XPaid(RecNow), X + 1, 1) <> "0"
                XPaid(RecNow) = Trim(XPaid(RecNow))
                If Mid(XPaid(RecNow), 1, 1) = "." Then
                    XPaid(RecNow) = "0" & XPaid(RecNow)
                End If
                TextBox2.Text = XPaid(RecNow)
                ' Unopened, Opened, has package, not used, Opened, has package, used, Opened, used
                If XCnd1(RecNow) = "A" Then
                    ComboBox1.Text = "Unopened"
                End If
                If XCnd1(RecNow) = "B" Then
                    ComboBox1.Text = "Opened, has package, not used"
                End If
                If XCnd1(RecNow) = "C" Then
                    ComboBox1.Text = "Opened, has package, used"
                End If
                If XCnd1(RecNow) = "D" Then
                    ComboBox1.Text = "Opened, used"
                End If
                ' 10 (Perfect, flawless), 09 (Typical 'new' from store), 08, 07 (Average), 06, 05 (Poor), 04 (Missing pieces), 03 (Broken), 02, 01
                If XCnd2(RecNow) = "0" Then
                    ComboBox2.Text = "10 (Perfect, flawless)"
                End If
                If XCnd2(RecNow) = "9" Then
                    ComboBox2.Text = "09 (Typical 'new' from store)"
                End If
                If XCnd2(RecNow) = "8" Then
                    ComboBox2.Text = "08"
                End If
                If XCnd2(RecNow) = "7" Then
                    ComboBox2.Text = "07 (Average)"
                End If
                If XCnd2(RecNow) = "6" Then
                    ComboBox2.Text = "06"
                End If
                If XCnd2(RecNow) = "5" Then
                    ComboBox2.Text = "05 (Poor)"
                End If
                If XCnd2(RecNow) = "4" Then
                    ComboBox2.Text = "04 (Missing pieces)"
                End If
                If XCnd2(RecNow) = "3" Then
                    ComboBox2.Text = "03 (Broken)"
                End If
                If XCnd2(RecNow) = "2" Then
                    ComboBox2.Text = "02"
                End If
                If XCnd2(RecNow) = "1" Then
                    ComboBox2.Text = "01"
                End If
                RichTextBox1.Text = XNotes(RecNow)
                ' Tabs in the stored notes become line feeds for display.
                RichTextBox1.Text = RichTextBox1.Text.Replace(Chr(9), Chr(10))
            End If
        End If

        DS = DownLow.Text
        ' Carets are stripped even when the amount was refused or the form has closed.
        DownLow.Text = DS.Replace("^", "")
    End Sub

    ''' <summary>
    ''' Previews a typed photo path; the path is saved only later, by Button1, from TextBox1.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If Trim(TextBox1.Text) = "" Then
            MessageBox.Show("No path to photo entered.")
            Exit Sub
        End If
        ' Text starting with "http" in any letter case skips the file check and goes straight to
        ' the picture box; any other text must name an existing file.
        If LCase(Mid(Trim(TextBox1.Text), 1, 4)) <> "http" Then
            If My.Computer.FileSystem.FileExists(TextBox1.Text) = False Then
                MessageBox.Show("Photo Not Found. Please change spelling and try again.")
                Exit Sub
            End If
        End If
        PictureBox1.ImageLocation = TextBox1.Text
    End Sub

    ''' <summary>
    ''' Value estimate: picks the price field for the chosen condition, scales it by the grade out
    ''' of 10, applies the currency multiplier from Cfg(4) and shows the result with the symbol
    ''' chosen by Cfg(3).
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim Price As Double
        Dim DecimalCount As Integer
        Dim X, XC As Integer
        Dim PriceGlobal As String
        Dim ConvertPrice As String = Nothing
        Dim ConceptualPrice, CurrencySymbol, CurrencyMultiple As String
        XC = 0
        ConceptualPrice = Nothing
        ConvertPrice = Nothing
        CurrencySymbol = Cfg(3)
        CurrencyMultiple = Cfg(4)
        ' Codes 1 to 4 become a currency symbol; any other text in Cfg(3) is shown as it stands.
        If CurrencySymbol = "1" Then CurrencySymbol = "$"
        If CurrencySymbol = "2" Then CurrencySymbol = "€"
        If CurrencySymbol = "3" Then CurrencySymbol = "£"
        If CurrencySymbol = "4" Then CurrencySymbol = "¥"
        ' When the condition text matches none of the four choices, Price stays 0 and the estimate
        ' is zero.
        If ComboBox1.Text = "Unopened" Then Price = Val(XMISP(RecNow))
        If ComboBox1.Text = "Opened, has package, not used" Then Price = Val(XMIP(RecNow))
        If ComboBox1.Text = "Opened, has package, used" Then Price = Val(XLWP(RecNow))
        If ComboBox1.Text = "Opened, used" Then Price = Val(XLMC(RecNow))
        ' The grade comes from the first two characters of the grade text: "07 (Average)" gives 7
        ' and "10 (Perfect, flawless)" gives 10.
        X = Val(Mid(ComboBox2.Text, 1, 2))
        ' Example: XMISP "40" with grade 07 gives 40 / 10 * 7 = 28, so PriceGlobal is "28" after
        ' Trim removes the leading space that Str adds.
        PriceGlobal = Trim(Str(Price / 10 * X))
        ConceptualPrice = Nothing
        ' Keeps the digits and the first dot of the number text, the same way the save code
        ' filters the amount.
        For X = 1 To Len(PriceGlobal)
            If Asc(Mid(PriceGlobal, X, 1)) >= 48 And Asc(Mid(PriceGlobal, X, 1)) <= 57 Then
                ConceptualPrice = ConceptualPrice & Mid(PriceGlobal, X, 1)
            End If
            If Mid(PriceGlobal, X, 1) = "." And DecimalCount = 0 Then
                ConceptualPrice = ConceptualPrice & Mid(PriceGlobal, X, 1)
            End If
            If Mid(PriceGlobal, X, 1) = "." Then DecimalCount = DecimalCount + 1
        Next
        ' "28" becomes "28.00", and a single decimal such as "2.5" becomes "2.50" in the next
        ' step.
        If DecimalCount = 0 Then
            ConceptualPrice = ConceptualPrice & ".00"
        End If
        If Mid(ConceptualPrice, Len(ConceptualPrice) - 1, 1) = "." Then
            ConceptualPrice = ConceptualPrice & "0"
        End If
        ' Example: "28.00" times a multiplier of "1.5" gives 42, so ConvertPrice is "42".
        ConvertPrice = Trim(Str(Val(ConceptualPrice) * Val(CurrencyMultiple)))
        ' For every currency except the yen, the result gets exactly two decimals by cutting, not
        ' rounding: "42" becomes "42.00", "42.5" becomes "42.50", and "12.345" becomes "12.34".
        If CurrencySymbol <> "¥" Then
            XC = InStr(ConvertPrice, ".")
            If XC = 0 Then
                ConvertPrice = ConvertPrice & ".00"
            End If
            ConvertPrice = ConvertPrice & "00"
            XC = InStr(ConvertPrice, ".")
            ConvertPrice = Mid(ConvertPrice, 1, XC + 2)
        End If
        ' For the yen, everything from the dot on is dropped: "3500.5" becomes "3500".
        If CurrencySymbol = "¥" Then
            XC = InStr(ConvertPrice, ".")
            If XC > 0 Then ConvertPrice = Mid(ConvertPrice, 1, XC - 1)
        End If
        Label5.Text = "(Quick Value Estimate: " & CurrencySymbol & ConvertPrice & ")"

    End Sub


    ''' <summary>
    ''' Repeats the estimate from ComboBox1_SelectedIndexChanged, so a change to either combo box
    ''' recomputes it from both current selections.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Dim Price As Double
        Dim DecimalCount As Integer
        Dim X, XC As Integer
        Dim PriceGlobal As String
        Dim ConvertPrice As String = Nothing
        Dim ConceptualPrice, CurrencySymbol, CurrencyMultiple As String
        XC = 0
        ConceptualPrice = Nothing
        ConvertPrice = Nothing
        CurrencySymbol = Cfg(3)
        CurrencyMultiple = Cfg(4)
        If CurrencySymbol = "1" Then CurrencySymbol = "$"
        If CurrencySymbol = "2" Then CurrencySymbol = "€"
        If CurrencySymbol = "3" Then CurrencySymbol = "£"
        If CurrencySymbol = "4" Then CurrencySymbol = "¥"
        If ComboBox1.Text = "Unopened" Then Price = Val(XMISP(RecNow))
        If ComboBox1.Text = "Opened, has package, not used" Then Price = Val(XMIP(RecNow))
        If ComboBox1.Text = "Opened, has package, used" Then Price = Val(XLWP(RecNow))
        If ComboBox1.Text = "Opened, used" Then Price = Val(XLMC(RecNow))
        ' A grade text without a leading number gives 0, and the estimate becomes zero.
        X = Val(Mid(ComboBox2.Text, 1, 2))
        PriceGlobal = Trim(Str(Price / 10 * X))
        ConceptualPrice = Nothing
        For X = 1 To Len(PriceGlobal)
            If Asc(Mid(PriceGlobal, X, 1)) >= 48 And Asc(Mid(PriceGlobal, X, 1)) <= 57 Then
                ConceptualPrice = ConceptualPrice & Mid(PriceGlobal, X, 1)
            End If
            If Mid(PriceGlobal, X, 1) = "." And DecimalCount = 0 Then
                ConceptualPrice = ConceptualPrice & Mid(PriceGlobal, X, 1)
            End If
            If Mid(PriceGlobal, X, 1) = "." Then DecimalCount = DecimalCount + 1
        Next
        If DecimalCount = 0 Then
            ConceptualPrice = ConceptualPrice & ".00"
        End If
        If Mid(ConceptualPrice, Len(ConceptualPrice) - 1, 1) = "." Then
            ConceptualPrice = ConceptualPrice & "0"
        End If
        ' Applies the multiplier from Cfg(4) to the scaled price, as in the other handler.
        ConvertPrice = Trim(Str(Val(ConceptualPrice) * Val(CurrencyMultiple)))
        If CurrencySymbol <> "¥" Then
            XC = InStr(ConvertPrice, ".")
            If XC = 0 Then
                ConvertPrice = ConvertPrice & ".00"
            End If
            ConvertPrice = ConvertPrice & "00"
            XC = InStr(ConvertPrice, ".")
            ConvertPrice = Mid(ConvertPrice, 1, XC + 2)
        End If
        If CurrencySymbol = "¥" Then
            XC = InStr(ConvertPrice, ".")
            If XC > 0 Then ConvertPrice = Mid(ConvertPrice, 1, XC - 1)
        End If
        ' The label is refreshed on every grade change, whether or not the record is saved
        ' afterwards.
        Label5.Text = "(Quick Value Estimate: " & CurrencySymbol & ConvertPrice & ")"

    End Sub


End Class
