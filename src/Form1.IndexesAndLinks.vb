' Loads the catalog's index files into shared arrays and writes summary values into slots of
' GenAll. LoadItems reads the record file into Items, sets MaxItems, and builds a sorted,
' de-duplicated name list along with two counts. The category, manufacturer and review loaders
' fill CatNames, MfgNames and RVL line by line. Each of the four loaders adds one to ThreadCount
' as its last step, and FindNewestItem reads Items up to MaxItems, so it relies on LoadItems
' having run. The click handlers pass a URL built from a product number or barcode slot to
' Process.Start, or copy the current category, manufacturer and group to the clipboard.
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number of records LoadItems stored in Items, counted from index 1. FindNewestItem walks
    ''' Items(2) through Items(MaxItems) with it.
    ''' </summary>
    Public MaxItems As Int64

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reads Master_Rec.idx into Items from index 1 and moves the Form6 progress bar every Bar
    ''' records. It gathers names from fields 18 and 19 and a dash-based total from field 22.
    ''' Results go to GenAll(3) for the record count, GenAll(4) for the dash total and GenAll(5) for
    ''' the joined name list.
    ''' </summary>
    Public Sub LoadItems()
        Dim RecordCount, DashTotal, NameCount, Pos As Int32
        ' Field18 and Field19 live outside the loop, so they carry the last name taken from the
        ' previous record into the next record's repeat checks. Both start as Nothing, which VB
        ' string comparison treats as equal to "".
        Dim ReadText, Field18 As String
        Dim Field19 As String
        ' Holds up to 100000 names. Index 0 is never filled by the loop, because NameCount is
        ' raised before each write.
        Dim NameList(100000) As String

        ' RecordCount is raised before each read, so the first line lands in Items(1); Items(0) is
        ' cleared and never holds a record.
        RecordCount = 0
        DashTotal = 0
        Items(RecordCount) = Nothing
        ' Path is joined to the file name directly, so it has to end with a directory separator. A
        ' missing file throws here, outside the per-record Try, and ThreadCount is then not
        ' raised.
        ReadText = File.ReadAllText(Path & "Master_Rec.idx")
        Dim Reader = New StringReader(ReadText)

        ' The loop ends when ReadLine returns Nothing at end of file. Because VB compares Nothing
        ' and "" as equal, a blank line also ends it, and lines after it are not loaded.
        Do
            RecordCount = RecordCount + 1
            ReadText = Reader.ReadLine()
            Try
                ' The / operator divides in floating point, so the quotient equals its Int only
                ' when RecordCount is a whole multiple of Bar. With Bar = 50 the bar moves at
                ' records 50, 100 and 150, and DoEvents lets the form repaint during the long
                ' loop.
                If RecordCount / Bar = Int(RecordCount / Bar) Then
                    Form6.ProgressBar1.Increment(1)
                    Form6.Show()
                    Application.DoEvents()
                End If
                ' The line is stored before it is split, so a record whose later steps throw is
                ' still kept in Items. On the final read ReadText is Nothing, Split throws, and
                ' the empty Catch ends that pass quietly.
                Items(RecordCount) = ReadText
                ' PC is the shared field array. A record with fewer than 19 fields throws at
                ' PC(18) and adds nothing; one with 19 to 22 fields adds its names but throws at
                ' PC(22) before the dash step.
                PC = Items(RecordCount).Split("|"c)

                ' Field 18 is read as a comma-separated name list. It is skipped when empty or
                ' when it equals the last name taken from field 18 or from field 19. After a
                ' split, Field18 holds the text after the comma, not the whole field, so that
                ' comparison only catches repeats of single-name fields.
                If (Field18 = PC(18)) Or (Field18 = PC(19)) Or (PC(18) = Nothing) = True Then
                Else
                    Field18 = PC(18)
                    ' A field "A, B" adds "A", the text before the comma, then "B", the trimmed
                    ' rest. A field without a comma is added whole and untrimmed.
                    Pos = InStr(Field18, ",")
                    If Pos > 0 Then
                        NameCount = NameCount + 1
                        NameList(NameCount) = Mid(Field18, 1, Pos - 1)
                        Field18 = Mid(Field18, Pos + 1, Len(Field18) - Pos)
                        Pos = InStr(Field18, ",")
                        If Pos < 1 Then
                            NameCount = NameCount + 1
                            NameList(NameCount) = Trim(Field18)
                        End If
                    Else
                        NameCount = NameCount + 1
                        NameList(NameCount) = Field18
                    End If
                End If
                ' Field 19 gets the same split. It is also skipped when it equals what
                ' Field18 now holds, so a field 19 that repeats field 18's last name is not
                ' added twice in a row.
                If (Field19 = PC(18)) Or (Field19 = PC(19)) Or (PC(19) = Nothing) Or (Field19 = Field18) = True Then
                Else
                    Field19 = PC(19)
                    Pos = InStr(Field19, ",")
                    ' When field 19 has a comma but equals Field18, the Else branch still
                    ' adds it, as one whole string rather than split.
                    If Pos > 0 And Field19 <> Field18 Then
                        ' The same two-part split applies here: "C, D" yields "C" and then "D".
                        NameCount = NameCount + 1
                        NameList(NameCount) = Mid(Field19, 1, Pos - 1)
                        Field19 = Mid(Field19, Pos + 1, Len(Field19) - Pos)
                        Pos = InStr(Field19, ",")
                        If Pos < 1 Then
                            NameCount = NameCount + 1
                            NameList(NameCount) = Trim(Field19)
                        End If
                    Else
                        NameCount = NameCount + 1
                        NameList(NameCount) = Field19
                    End If
                End If
                ' Counts literal "-" characters in field 22; IgnoreCase has no effect on a dash. A
                ' field with any dash adds 26 minus its count, so three dashes add 23, and a field
                ' without dashes adds nothing. A new Regex is built for every record.
                Dim DashRegex As New System.Text.RegularExpressions.Regex("-", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                If DashRegex.Matches(PC(22)).Count > 0 Then
                    DashTotal = DashTotal + (26 - DashRegex.Matches(PC(22)).Count)
                End If
            Catch
            End Try
        Loop Until ReadText = Nothing
        ' The counter has also counted the final empty read, so the record count is one less.
        ' Three records end with RecordCount = 4 and MaxItems = 3.
        MaxItems = RecordCount - 1
        ' Array.Sort uses the default string comparer, which orders Nothing ahead of every string.
        ' The unused slots gather at the low indexes, and the names follow in order with equal
        ' names side by side.
        Array.Sort(NameList)
        'Remove Duplicates
        Pos = 1
        Do
            If NameList(Pos) = NameList(Pos - 1) Then
                NameList(Pos - 1) = Nothing
            End If
            Pos = Pos + 1
        Loop Until Pos > 100000

        ' Re-sorting moves the slots cleared above back in front of the names, leaving the
        ' surviving names in order.
        Array.Sort(NameList)
        Pos = 0
        ' Walks all 100001 slots. The <> Nothing test also skips empty strings, since VB compares
        ' Nothing as "". Each kept name gets ", " after it and is appended to whatever GenAll(5)
        ' already held.
        Do
            If NameList(Pos) <> Nothing Then
                GenAll(5) = GenAll(5) & NameList(Pos) & ", "
            End If
            Pos = Pos + 1
        Loop Until Pos > 100000

        ' The Replace calls work on the joined text as substrings and run in the order written.
        ' Most drop a fixed label together with its ", " separator; later ones rename an entry or
        ' add one, so they see text the earlier removals have already changed.
        GenAll(5) = GenAll(5).Replace("Zazzle.com stock images, ", "")
        GenAll(5) = GenAll(5).Replace("Catalog Photos, ", "")
        GenAll(5) = GenAll(5).Replace("Daniel Morrow, ", "")
        GenAll(5) = GenAll(5).Replace("HerUniverse.com, ", "")
        GenAll(5) = GenAll(5).Replace("HotTopic.com, ", "")
        GenAll(5) = GenAll(5).Replace("blister.jp, ", "")
        GenAll(5) = GenAll(5).Replace("Data Contributor, ", "")
        GenAll(5) = GenAll(5).Replace("Photo Contributor, ", "")
        GenAll(5) = GenAll(5).Replace("eBay auction, ", "")
        GenAll(5) = GenAll(5).Replace("stock image, ", "")
        GenAll(5) = GenAll(5).Replace("Target.com, ", "")
        GenAll(5) = GenAll(5).Replace("Macys.com, ", "")
        GenAll(5) = GenAll(5).Replace("Helen Morrow", "Helen Prescott")
        GenAll(5) = GenAll(5).Replace("Daniel Morrow", "")
        GenAll(5) = GenAll(5).Replace("11/28/2011, ", "")
        GenAll(5) = GenAll(5).Replace("501st database, ", "")
        GenAll(5) = GenAll(5).Replace("Revised Photo Requested, ", "")
        ' The replacement text keeps the ", " pattern after each name, so the trim below still
        ' removes exactly the final separator.
        GenAll(5) = GenAll(5).Replace("Peter Lindqvist, ", "Nora Lindqvist, Peter Lindqvist, ")
        GenAll(5) = GenAll(5).Replace("Julia Brandt", "Julia Wexford")
        ' Cuts the last two characters, the ", " after the final name, so GenAll(5) ends with a
        ' name.
        GenAll(5) = Mid(GenAll(5), 1, Len(GenAll(5)) - 2)
        ' Str puts a leading space before a non-negative number, and Trim removes it, so three
        ' records give "3".
        GenAll(3) = Trim(Str(MaxItems))
        GenAll(4) = Trim(Str(DashTotal))
        ' Reached only after every result above is stored.
        ThreadCount = ThreadCount + 1
    End Sub

    ''' <summary>
    ''' Loads the category names into CatNames from index 1, keeping the "ZZ Version" end marker,
    ''' and puts their count, less that marker, into GenAll(1).
    ''' </summary>
    Public Sub LoadCategoryNames()
        Dim LineNo As Int32
        LineNo = 0
        ' Slot 0 is cleared and lines go in from slot 1. The loop stores the closing Nothing, or a
        ' blank line, which VB compares equal to Nothing, in CatNames and stops there.
        CatNames(LineNo) = Nothing
        Dim Reader = New StringReader(File.ReadAllText(Path & "Master_Cat.idx"))
        Do
            LineNo = LineNo + 1
            CatNames(LineNo) = Reader.ReadLine()
        Loop Until CatNames(LineNo) = Nothing
        ' LineNo ends one past the last line read, and subtracting 2 also drops the end marker.
        ' Four categories plus the marker stop at LineNo = 6 and give "4".
        GenAll(1) = Trim(Str(LineNo - 2))
        ThreadCount = ThreadCount + 1
    End Sub

    ''' <summary>
    ''' Loads the manufacturer names into MfgNames from index 1 and puts their count into GenAll(2).
    ''' </summary>
    Public Sub LoadManufacturerNames()
        Dim LineNo As Int32
        LineNo = 0
        MfgNames(LineNo) = Nothing
        ' The whole file is read at once; a missing file throws before MfgNames or GenAll(2)
        ' change.
        Dim Reader = New StringReader(File.ReadAllText(Path & "Master_Mfg.idx"))
        Do
            LineNo = LineNo + 1
            MfgNames(LineNo) = Reader.ReadLine()
        Loop Until MfgNames(LineNo) = Nothing
        ' Subtracts only the terminating read: three manufacturer lines stop at LineNo = 4 and
        ' give "3".
        GenAll(2) = Trim(Str(LineNo - 1))
        ThreadCount = ThreadCount + 1
    End Sub

    ''' <summary>
    ''' Splits the newest catalog record, the one with the latest add date in field 21, into PC.
    ''' </summary>
    Private Sub FindNewestItem()
        Dim RecordNo As Int64
        ' Starts from record 1, so the result is record 1 when no later record has a larger field
        ' 21.
        Dim Newest() As String = Items(1).Split("|"c)
        For RecordNo = 2 To MaxItems
            ' PC is overwritten on every pass and set to the winner only after the loop, so it
            ' holds the newest record only once the method returns.
            PC = Items(RecordNo).Split("|"c)
            ' Records with 21 or fewer fields are passed over. Val reads leading numeric text and
            ' gives 0 when there is none, so the comparison is numeric, not textual. The test is
            ' strictly greater, so on a tie the earlier record stays.
            If PC.Length > 21 AndAlso Val(PC(21)) > Val(Newest(21)) Then Newest = PC
        Next
        PC = Newest
    End Sub

    Private Sub LoadReviews()
        Dim LineNo As Int32
        Dim ReadText As String
        LineNo = 0
        ' Same reading loop as the category loader: RVL fills from slot 1 and stops at end of file
        ' or the first blank line, storing that terminator. No count is recorded.
        RVL(LineNo) = Nothing
        ReadText = File.ReadAllText(Path & "Master_Rev.idx")
        Dim Reader = New StringReader(ReadText)
        Do
            LineNo = LineNo + 1
            RVL(LineNo) = Reader.ReadLine()
        Loop Until RVL(LineNo) = Nothing
        ' Processes pending window messages before ThreadCount is raised.
        Application.DoEvents()
        ThreadCount = ThreadCount + 1
    End Sub

    Private Sub Chart01_Click(sender As Object, e As EventArgs) Handles Chart01.Click
        ' Val reads the number shown in BookPhoto1, giving 0 for text without leading digits, and
        ' that value goes to ASIN, whose result ends the URL. Process.Start hands the URL to the
        ' shell.
        System.Diagnostics.Process.Start("http://keepa.com/#!product/1-" & ASIN(Val(BookPhoto1.Text)))
    End Sub

    Private Sub Chart02_Click(sender As Object, e As EventArgs) Handles Chart02.Click
        ' Each ChartNN handler does the same with the BookPhoto box of the same number.
        System.Diagnostics.Process.Start("http://keepa.com/#!product/1-" & ASIN(Val(BookPhoto2.Text)))
    End Sub

    Private Sub Chart07_Click(sender As Object, e As EventArgs) Handles Chart07.Click
        System.Diagnostics.Process.Start("http://keepa.com/#!product/1-" & ASIN(Val(BookPhoto7.Text)))
    End Sub

    Private Sub Chart08_Click(sender As Object, e As EventArgs) Handles Chart08.Click
        System.Diagnostics.Process.Start("http://keepa.com/#!product/1-" & ASIN(Val(BookPhoto8.Text)))
    End Sub

    Private Sub Chart09_Click(sender As Object, e As EventArgs) Handles Chart09.Click
        System.Diagnostics.Process.Start("http://keepa.com/#!product/1-" & ASIN(Val(BookPhoto9.Text)))
    End Sub

    Private Sub Chart10_Click(sender As Object, e As EventArgs) Handles Chart10.Click
        System.Diagnostics.Process.Start("http://keepa.com/#!product/1-" & ASIN(Val(BookPhoto10.Text)))
    End Sub

    Private Sub Chart11_Click(sender As Object, e As EventArgs) Handles Chart11.Click
        System.Diagnostics.Process.Start("http://keepa.com/#!product/1-" & ASIN(Val(BookPhoto11.Text)))
    End Sub

    Private Sub Chart12_Click(sender As Object, e As EventArgs) Handles Chart12.Click
        System.Diagnostics.Process.Start("http://keepa.com/#!product/1-" & ASIN(Val(BookPhoto12.Text)))
    End Sub

    Private Sub Chart06_Click(sender As Object, e As EventArgs) Handles Chart06.Click
        System.Diagnostics.Process.Start("http://keepa.com/#!product/1-" & ASIN(Val(BookPhoto6.Text)))
    End Sub


    Private Sub Chart05_Click(sender As Object, e As EventArgs) Handles Chart05.Click
        System.Diagnostics.Process.Start("http://keepa.com/#!product/1-" & ASIN(Val(BookPhoto5.Text)))
    End Sub

    Private Sub Chart04_Click(sender As Object, e As EventArgs) Handles Chart04.Click
        System.Diagnostics.Process.Start("http://keepa.com/#!product/1-" & ASIN(Val(BookPhoto4.Text)))
    End Sub

    Private Sub Chart03_Click(sender As Object, e As EventArgs) Handles Chart03.Click
        System.Diagnostics.Process.Start("http://keepa.com/#!product/1-" & ASIN(Val(BookPhoto3.Text)))
    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
        Dim Temp As String = Nothing
        ' Each field is cut to its first 100 characters before trimming, so leading spaces count
        ' toward the 100. The parts are joined with "|", e.g. "Cat|Mfg|Grp".
        Temp = Trim(Mid(Category.Text, 1, 100)) & "|" & Trim(Mid(Manufacturer.Text, 1, 100)) & "|" & Trim(Mid(Group.Text, 1, 100))
        ' Temp always holds at least the two "|" separators, so SetText is never given an empty
        ' string.
        My.Computer.Clipboard.SetText(Temp)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button06.Click
        ' Runs the Click handlers of SearchOff and then Button8, in that order. The box is emptied
        ' and focused afterwards, so it ends up empty whatever those handlers put in it.
        SearchOff.PerformClick()
        Button8.PerformClick()
        Searchbox.Text = Nothing
        Searchbox.Select()
    End Sub

    ''' <summary>
    ''' The UPC2nn boxes look the code up on Barcode Spider, and the UPCnn boxes below on Barcode
    ''' Lookup.
    ''' </summary>
    Private Sub UPC201_Click(sender As Object, e As EventArgs) Handles UPC201.Click
        ' Spaces are removed in XUPC(1) itself, so every later reader of that slot sees the
        ' compacted code; "1 23 4" becomes "1234".
        XUPC(1) = XUPC(1).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.barcodespider.com/" & XUPC(1))
    End Sub
    ''' <summary>
    ''' The slot follows the box number: UPC202 uses XUPC(2), up to UPC212 with XUPC(12).
    ''' </summary>
    Private Sub UPC202_Click(sender As Object, e As EventArgs) Handles UPC202.Click
        XUPC(2) = XUPC(2).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.barcodespider.com/" & XUPC(2))
    End Sub

    Private Sub UPC203_Click(sender As Object, e As EventArgs) Handles UPC203.Click
        XUPC(3) = XUPC(3).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.barcodespider.com/" & XUPC(3))
    End Sub

    Private Sub UPC204_Click(sender As Object, e As EventArgs) Handles UPC204.Click
        XUPC(4) = XUPC(4).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.barcodespider.com/" & XUPC(4))
    End Sub

    Private Sub UPC205_Click(sender As Object, e As EventArgs) Handles UPC205.Click
        XUPC(5) = XUPC(5).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.barcodespider.com/" & XUPC(5))
    End Sub

    Private Sub UPC206_Click(sender As Object, e As EventArgs) Handles UPC206.Click
        XUPC(6) = XUPC(6).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.barcodespider.com/" & XUPC(6))
    End Sub

    Private Sub UPC207_Click(sender As Object, e As EventArgs) Handles UPC207.Click
        XUPC(7) = XUPC(7).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.barcodespider.com/" & XUPC(7))
    End Sub

    Private Sub UPC208_Click(sender As Object, e As EventArgs) Handles UPC208.Click
        XUPC(8) = XUPC(8).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.barcodespider.com/" & XUPC(8))
    End Sub

    Private Sub UPC209_Click(sender As Object, e As EventArgs) Handles UPC209.Click
        XUPC(9) = XUPC(9).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.barcodespider.com/" & XUPC(9))
    End Sub

    Private Sub UPC210_Click(sender As Object, e As EventArgs) Handles UPC210.Click
        XUPC(10) = XUPC(10).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.barcodespider.com/" & XUPC(10))
    End Sub

    Private Sub UPC211_Click(sender As Object, e As EventArgs) Handles UPC211.Click
        XUPC(11) = XUPC(11).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.barcodespider.com/" & XUPC(11))
    End Sub

    Private Sub UPC212_Click(sender As Object, e As EventArgs) Handles UPC212.Click
        XUPC(12) = XUPC(12).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.barcodespider.com/" & XUPC(12))
    End Sub

    ''' <summary>
    ''' These boxes compact the same slots and send the code to the second lookup site. Both groups
    ''' write back to XUPC, so clicking one after the other sends identical text.
    ''' </summary>
    Private Sub UPC01_Click(sender As Object, e As EventArgs) Handles UPC01.Click
        XUPC(1) = XUPC(1).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.BarcodeLookup.com/" & XUPC(1))
    End Sub
    Private Sub UPC02_Click(sender As Object, e As EventArgs) Handles UPC02.Click
        XUPC(2) = XUPC(2).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.BarcodeLookup.com/" & XUPC(2))
    End Sub

    Private Sub UPC03_Click(sender As Object, e As EventArgs) Handles UPC03.Click
        XUPC(3) = XUPC(3).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.BarcodeLookup.com/" & XUPC(3))
    End Sub

    Private Sub UPC04_Click(sender As Object, e As EventArgs) Handles UPC04.Click
        XUPC(4) = XUPC(4).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.BarcodeLookup.com/" & XUPC(4))
    End Sub

    Private Sub UPC05_Click(sender As Object, e As EventArgs) Handles UPC05.Click
        XUPC(5) = XUPC(5).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.BarcodeLookup.com/" & XUPC(5))
    End Sub

    Private Sub UPC06_Click(sender As Object, e As EventArgs) Handles UPC06.Click
        XUPC(6) = XUPC(6).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.BarcodeLookup.com/" & XUPC(6))
    End Sub

    Private Sub UPC07_Click(sender As Object, e As EventArgs) Handles UPC07.Click
        XUPC(7) = XUPC(7).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.BarcodeLookup.com/" & XUPC(7))
    End Sub

    Private Sub UPC08_Click(sender As Object, e As EventArgs) Handles UPC08.Click
        XUPC(8) = XUPC(8).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.BarcodeLookup.com/" & XUPC(8))
    End Sub

    Private Sub UPC09_Click(sender As Object, e As EventArgs) Handles UPC09.Click
        XUPC(9) = XUPC(9).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.BarcodeLookup.com/" & XUPC(9))
    End Sub

    Private Sub UPC10_Click(sender As Object, e As EventArgs) Handles UPC10.Click
        XUPC(10) = XUPC(10).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.BarcodeLookup.com/" & XUPC(10))
    End Sub

    Private Sub UPC11_Click(sender As Object, e As EventArgs) Handles UPC11.Click
        XUPC(11) = XUPC(11).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.BarcodeLookup.com/" & XUPC(11))
    End Sub

    Private Sub UPC12_Click(sender As Object, e As EventArgs) Handles UPC12.Click
        XUPC(12) = XUPC(12).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.BarcodeLookup.com/" & XUPC(12))
    End Sub

    ''' <summary>
    ''' The code becomes the search term, followed by a fixed sort parameter.
    ''' </summary>
    Private Sub EBAY01_Click(sender As Object, e As EventArgs) Handles EBAY01.Click
        XUPC(1) = XUPC(1).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.ebay.com/sch/i.html?_nkw=" & XUPC(1) & "&_sop=16")
    End Sub
    Private Sub EBAY02_Click(sender As Object, e As EventArgs) Handles EBAY02.Click
        XUPC(2) = XUPC(2).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.ebay.com/sch/i.html?_nkw=" & XUPC(2) & "&_sop=16")
    End Sub

    Private Sub EBAY03_Click(sender As Object, e As EventArgs) Handles EBAY03.Click
        XUPC(3) = XUPC(3).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.ebay.com/sch/i.html?_nkw=" & XUPC(3) & "&_sop=16")
    End Sub

    Private Sub EBAY04_Click(sender As Object, e As EventArgs) Handles EBAY04.Click
        XUPC(4) = XUPC(4).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.ebay.com/sch/i.html?_nkw=" & XUPC(4) & "&_sop=16")
    End Sub

    Private Sub EBAY05_Click(sender As Object, e As EventArgs) Handles EBAY05.Click
        XUPC(5) = XUPC(5).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.ebay.com/sch/i.html?_nkw=" & XUPC(5) & "&_sop=16")
    End Sub

    Private Sub EBAY06_Click(sender As Object, e As EventArgs) Handles EBAY06.Click
        XUPC(6) = XUPC(6).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.ebay.com/sch/i.html?_nkw=" & XUPC(6) & "&_sop=16")
    End Sub

    Private Sub EBAY07_Click(sender As Object, e As EventArgs) Handles EBAY07.Click
        XUPC(7) = XUPC(7).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.ebay.com/sch/i.html?_nkw=" & XUPC(7) & "&_sop=16")
    End Sub

    Private Sub EBAY08_Click(sender As Object, e As EventArgs) Handles EBAY08.Click
        XUPC(8) = XUPC(8).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.ebay.com/sch/i.html?_nkw=" & XUPC(8) & "&_sop=16")
    End Sub

    Private Sub EBAY09_Click(sender As Object, e As EventArgs) Handles EBAY09.Click
        XUPC(9) = XUPC(9).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.ebay.com/sch/i.html?_nkw=" & XUPC(9) & "&_sop=16")
    End Sub

    Private Sub EBAY10_Click(sender As Object, e As EventArgs) Handles EBAY10.Click
        XUPC(10) = XUPC(10).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.ebay.com/sch/i.html?_nkw=" & XUPC(10) & "&_sop=16")
    End Sub

    Private Sub EBAY11_Click(sender As Object, e As EventArgs) Handles EBAY11.Click
        XUPC(11) = XUPC(11).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.ebay.com/sch/i.html?_nkw=" & XUPC(11) & "&_sop=16")
    End Sub

    Private Sub EBAY12_Click(sender As Object, e As EventArgs) Handles EBAY12.Click
        XUPC(12) = XUPC(12).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.ebay.com/sch/i.html?_nkw=" & XUPC(12) & "&_sop=16")
    End Sub

    ''' <summary>
    ''' The code becomes the keyword of a search URL with no other parameters.
    ''' </summary>
    Private Sub Mercari01_Click(sender As Object, e As EventArgs) Handles Mercari01.Click
        XUPC(1) = XUPC(1).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.mercari.com/search/?keyword=" & XUPC(1))
    End Sub

    Private Sub Mercari02_Click(sender As Object, e As EventArgs) Handles Mercari02.Click
        XUPC(2) = XUPC(2).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.mercari.com/search/?keyword=" & XUPC(2))
    End Sub

    Private Sub Mercari03_Click(sender As Object, e As EventArgs) Handles Mercari03.Click
        XUPC(3) = XUPC(3).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.mercari.com/search/?keyword=" & XUPC(3))
    End Sub

    Private Sub Mercari04_Click(sender As Object, e As EventArgs) Handles Mercari04.Click
        XUPC(4) = XUPC(4).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.mercari.com/search/?keyword=" & XUPC(4))
    End Sub

    Private Sub Mercari05_Click(sender As Object, e As EventArgs) Handles Mercari05.Click
        XUPC(5) = XUPC(5).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.mercari.com/search/?keyword=" & XUPC(5))
    End Sub

    Private Sub Mercari06_Click(sender As Object, e As EventArgs) Handles Mercari06.Click
        XUPC(6) = XUPC(6).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.mercari.com/search/?keyword=" & XUPC(6))
    End Sub

    Private Sub Mercari07_Click(sender As Object, e As EventArgs) Handles Mercari07.Click
        XUPC(7) = XUPC(7).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.mercari.com/search/?keyword=" & XUPC(7))
    End Sub

    Private Sub Mercari08_Click(sender As Object, e As EventArgs) Handles Mercari08.Click
        XUPC(8) = XUPC(8).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.mercari.com/search/?keyword=" & XUPC(8))
    End Sub

    Private Sub Mercari09_Click(sender As Object, e As EventArgs) Handles Mercari09.Click
        XUPC(9) = XUPC(9).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.mercari.com/search/?keyword=" & XUPC(9))
    End Sub

    Private Sub Mercari10_Click(sender As Object, e As EventArgs) Handles Mercari10.Click
        XUPC(10) = XUPC(10).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.mercari.com/search/?keyword=" & XUPC(10))
    End Sub

    Private Sub Mercari11_Click(sender As Object, e As EventArgs) Handles Mercari11.Click
        XUPC(11) = XUPC(11).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.mercari.com/search/?keyword=" & XUPC(11))
    End Sub

    Private Sub Mercari12_Click(sender As Object, e As EventArgs) Handles Mercari12.Click
        XUPC(12) = XUPC(12).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.mercari.com/search/?keyword=" & XUPC(12))
    End Sub

    ''' <summary>
    ''' The code becomes the q search term, followed by fixed extra query parameters.
    ''' </summary>
    Private Sub gg01_Click(sender As Object, e As EventArgs) Handles gg01.Click
        XUPC(1) = XUPC(1).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.google.com/search?q=" & XUPC(1) & "&source=lnms&tbm=isch&sa=X")
    End Sub

    Private Sub gg02_Click(sender As Object, e As EventArgs) Handles gg02.Click
        XUPC(2) = XUPC(2).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.google.com/search?q=" & XUPC(2) & "&source=lnms&tbm=isch&sa=X")
    End Sub

    Private Sub gg03_Click(sender As Object, e As EventArgs) Handles gg03.Click
        XUPC(3) = XUPC(3).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.google.com/search?q=" & XUPC(3) & "&source=lnms&tbm=isch&sa=X")
    End Sub

    Private Sub gg04_Click(sender As Object, e As EventArgs) Handles gg04.Click
        XUPC(4) = XUPC(4).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.google.com/search?q=" & XUPC(4) & "&source=lnms&tbm=isch&sa=X")
    End Sub

    Private Sub gg05_Click(sender As Object, e As EventArgs) Handles gg05.Click
        XUPC(5) = XUPC(5).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.google.com/search?q=" & XUPC(5) & "&source=lnms&tbm=isch&sa=X")
    End Sub

    Private Sub gg06_Click(sender As Object, e As EventArgs) Handles gg06.Click
        XUPC(6) = XUPC(6).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.google.com/search?q=" & XUPC(6) & "&source=lnms&tbm=isch&sa=X")
    End Sub

    Private Sub gg07_Click(sender As Object, e As EventArgs) Handles gg07.Click
        XUPC(7) = XUPC(7).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.google.com/search?q=" & XUPC(7) & "&source=lnms&tbm=isch&sa=X")
    End Sub

    Private Sub gg08_Click(sender As Object, e As EventArgs) Handles gg08.Click
        XUPC(8) = XUPC(8).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.google.com/search?q=" & XUPC(8) & "&source=lnms&tbm=isch&sa=X")
    End Sub

    Private Sub gg09_Click(sender As Object, e As EventArgs) Handles gg09.Click
        XUPC(9) = XUPC(9).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.google.com/search?q=" & XUPC(9) & "&source=lnms&tbm=isch&sa=X")
    End Sub

    Private Sub gg10_Click(sender As Object, e As EventArgs) Handles gg10.Click
        XUPC(10) = XUPC(10).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.google.com/search?q=" & XUPC(10) & "&source=lnms&tbm=isch&sa=X")
    End Sub

    Private Sub gg11_Click(sender As Object, e As EventArgs) Handles gg11.Click
        XUPC(11) = XUPC(11).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.google.com/search?q=" & XUPC(11) & "&source=lnms&tbm=isch&sa=X")
    End Sub

    Private Sub gg12_Click(sender As Object, e As EventArgs) Handles gg12.Click
        XUPC(12) = XUPC(12).Replace(" ", "")
        System.Diagnostics.Process.Start("http://www.google.com/search?q=" & XUPC(12) & "&source=lnms&tbm=isch&sa=X")
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even when disposing the component container
        ' throws. components is disposed only when disposing is True, that is, on explicit
        ' disposal.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
