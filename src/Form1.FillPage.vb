Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Fresh acts as a trigger: checking it rebuilds up to twelve slots from Work for the page
    ''' number in PageBox. When WorkBox says "Catalog", items come straight from the catalog.
    ''' Otherwise each Work record also leads through Mirror into Collection for purchase details.
    ''' </summary>
    Private Sub Fresh_CheckedChanged(sender As Object, e As EventArgs) Handles Fresh.CheckedChanged


        ' The body runs only when Fresh has just become checked. A CheckBox raises CheckedChanged
        ' only when its state changes, so the pass that arrives with Checked False goes straight
        ' to the reset at the end, and that reset raises no further event.
        If Fresh.Checked = True Then
            ' x walks the Work index, w counts filled slots, and z is the character position in
            ' the record being parsed. z1 serves the Mirror scan and z2 the Collection lookup. z
            ' and z2 are later reused as column counters for the word wrap.
            Dim x As Long, z As Long, w As Long, z2 As Long, z1 As Long, y As Long
            ' ReadFile takes the item's description before the category lines are put in front and
            ' before the wrap. Text0 is the working text that grows through each item's steps.
            Dim ReadFile As String, Text0 As String
            ' These hold the pieces of one Collection record while the purchase details are built.
            ' They are assigned and read only inside the collection-mode branch, so in Catalog
            ' mode nothing reads them.
            Dim Collected As String, Acq As String, CollRec As String, Cnd1 As String, Cnd2 As String, Paid As String
            Dim BookNo As String, PageNo As String
            ' URL is declared outside the item loop. In collection mode both branches of the URL
            ' test assign it for every item, so no item inherits the previous item's photo URL.
            Dim URL As String = Nothing
            ' Notes needs no initializer. In collection mode both branches of the notes test
            ' assign it before it is read, and in Catalog mode it is never read.
            Dim Notes As String
            Dim Stripped As String = Nothing
            ' This is the same 26-character all-empty photo mask that is written out literally at
            ' 261, 282, 505, 667 and in the matching lines of every slot. Keep them identical.
            Dim Dash As String = "--------------------------"
            ' Index into Collection for the icon scan. Each slot's scan resets it to 0 before
            ' starting.
            Dim CVNo As Integer = 0
            ' The item's record number padded to six characters. It is recomputed in each slot
            ' before being compared with characters 11 to 16 of the Collection entries.
            Dim SerialNo As String = Nothing
            ' Counts the '-' placeholders in the photo mask for the Plus buttons. IgnoreCase has
            ' no effect on a dash.
            Dim rgx As New Regex("-", RegexOptions.IgnoreCase)
            ' The slot position, 1 to 12, of the current record on the page, derived from x. The H
            ' arrays are indexed by it.
            Dim A As Integer = 0
            ' Comma flag for detail and variation: 1 means a comma goes before the text.
            Dim B As Integer = 0
            ' The short title built for each item from the name, variation and year, with carets
            ' removed.
            Dim HeaderText As String = Nothing
            ' Letter index, 1 to 26, for the local photo scan.
            Dim I As Integer = 0
            ' The first photo letter present in a mask. It is used in place of 'a' when photo 'a'
            ' is absent.
            Dim u As String = Nothing

            ' Setting Checked raises ClearAll's CheckedChanged only if it was unchecked. It runs
            ' before any slot is filled.
            ClearAll.Checked = True

            ' Clears Mirror indices 0 to MaxIt - 1. Outside Catalog mode the loop below rewrites
            ' indices 1 to MaxIt. In Catalog mode nothing in this method reads Mirror.
            Array.Clear(Mirror, 0, MaxIt)

            ' An empty page number leaves the page untouched except for the ClearAll check and the
            ' cleared Mirror. The jump also passes over the reset at 2360, so Fresh stays checked.
            If PageBox.Text = Nothing Then GoTo Skip

            ' A count of 13 clears indices 0 to 12. Slots use indices 1 to 12 through w.
            Array.Clear(XCategory, 0, 13)
            ' Each X array is written only for slots that receive a record. These clears are what
            ' leave the positions after the last filled slot empty when a page has fewer than
            ' twelve items.
            Array.Clear(XManufacturer, 0, 13)
            Array.Clear(XGroup, 0, 13)
            Array.Clear(XName, 0, 13)
            Array.Clear(XDetail, 0, 13)
            Array.Clear(XVariation, 0, 13)

            ' XWave to XExclusive follow the record's field order, fields 4 to 13. They hold the
            ' fields exactly as read.
            Array.Clear(XWave, 0, 13)
            Array.Clear(XAsst, 0, 13)
            Array.Clear(XPartNo, 0, 13)
            Array.Clear(XUPC, 0, 13)
            Array.Clear(XISBN, 0, 13)
            Array.Clear(XNIS, 0, 13)
            Array.Clear(XProduced, 0, 13)
            Array.Clear(XNumbered, 0, 13)
            Array.Clear(XYear, 0, 13)
            Array.Clear(XExclusive, 0, 13)
            ' The four price guide fields, 14 to 17, are stored raw here. The CVal conversion and
            ' currency formatting below change only the displayed copies.
            Array.Clear(XLMC, 0, 13)
            Array.Clear(XLWP, 0, 13)
            Array.Clear(XMIP, 0, 13)
            Array.Clear(XMISP, 0, 13)
            ' Data source, photo source, book number and page number, fields 18 to 21.
            Array.Clear(XDataC, 0, 13)
            Array.Clear(XPhotoC, 0, 13)
            Array.Clear(XBookNo, 0, 13)
            Array.Clear(XPageNo, 0, 13)
            ' XImg and XImgAll come from field 22. In local mode they are replaced with values
            ' built from the files found on disk. XRecNo is field 23.
            Array.Clear(XImg, 0, 13)
            Array.Clear(XImgAll, 0, 13)
            Array.Clear(XRecNo, 0, 13)
            ' In Catalog mode nothing below writes XCollNo through XNotes, so after a Catalog
            ' refresh they all stay Nothing.
            Array.Clear(XCollNo, 0, 13)
            Array.Clear(XAcq, 0, 13)
            Array.Clear(XCollRec, 0, 13)
            Array.Clear(XCnd1, 0, 13)
            Array.Clear(XCnd2, 0, 13)
            Array.Clear(XPaid, 0, 13)
            Array.Clear(XURL, 0, 13)
            Array.Clear(XNotes, 0, 13)

            ' Outside Catalog mode each Work record ends with a Collection index. Mirror keeps
            ' that index, plus one, at the same position as the record.
            If WorkBox.Text <> "Catalog" Then
                ' Every record from 1 to MaxIt is copied and converted, not only the twelve on
                ' this page. The whole of Work is therefore scanned on each refresh outside
                ' Catalog mode.
                For x = 1 To MaxIt
                    Mirror(x) = Work(x)
                    ' Only filled records are parsed. An empty Work entry leaves its Mirror
                    ' position empty.
                    If Mirror(x) <> Nothing Then
                        ' The scan starts two characters from the end, so the record's last
                        ' character is skipped and the nearest '|' before it is found. If there is
                        ' none, z1 falls to zero and Mid throws.
                        z1 = Len(Mirror(x)) - 1
                        Do
                            z1 -= 1
                        Loop Until Mid(Mirror(x), z1, 1) = "|"
                        ' Keeps the text between that '|' and the final character, plus one.
                        ' Example: a record ending "|42|" stores "43", because Str adds a leading
                        ' space and Trim removes it. The minus one at 509 and in each RecNo line
                        ' undoes this, so the two must change together.
                        Mirror(x) = Trim(Str((Val(Mid(Mirror(x), z1 + 1, Len(Mirror(x)) - z1 - 1)) + 1)))
                    End If
                Next
            End If
            ' x starts one before the page's first record because the loop raises it before use.
            ' Example: page 3 gives 24, so records 25 to 36 are shown.
            x = (Val(PageBox.Text) * 12) - 12
            ' w restarts at 0 on each refresh, so the page's first filled record always lands in
            ' slot 1.
            w = 0

            ' The loop stops after the record whose number is a multiple of 12, which is the
            ' page's last slot, or at the first empty record, whichever comes first.
            Do
                ' x is raised at the top of each pass. The Loop Until test after the body
                ' therefore checks the record that was just handled, not the next one.
                x += 1
                ' Reduces x to the slot position 1 to 12 on the page. Example: x = 25 becomes 13
                ' and then 1; x = 36 becomes 12.
                A = x
                Do
                    ' A never ends at 0, because the subtraction happens only while A is above 12.
                    ' For example, x = 24 becomes 12, the page's last slot.
                    If A > 12 Then A -= 12
                Loop While A >= 13

                ' HX, HV and HD are built with += further down. They must be emptied for every
                ' slot, or this refresh would append to the text left by the previous one. An
                ' empty slot also loses its old HC, HM, HG and HN text here.
                HC(A) = Nothing
                HM(A) = Nothing
                HG(A) = Nothing
                HN(A) = Nothing
                ' The loop ends at the first empty record, so it never reaches the positions after
                ' that one. Their H values are left as they were.
                HV(A) = Nothing
                HD(A) = Nothing
                HX(A) = Nothing

                ' The loop ends at the first empty record, so w counts filled slots and stays
                ' equal to A. The X arrays are indexed by w and the H arrays by A.
                If Work(x) <> Nothing Then
                    ' If the page's first record is empty, w stays 0 and no slot block runs. Only
                    ' the paging buttons and the action text after the loop change.
                    w += 1

                    ' Each item local starts as Nothing on every pass. In VB, a local declared
                    ' inside a loop without an initializer keeps its value from the previous pass.
                    Dim ItemName As String = Nothing
                    Dim ItemDetail As String = Nothing
                    Dim ItemVariation As String = Nothing
                    Dim ItemWave As String = Nothing
                    Dim ItemAssortment As String = Nothing
                    Dim ItemPartNo As String = Nothing
                    Dim ItemUPC As String = Nothing
                    Dim ItemISBN As String = Nothing
                    Dim ItemNIS As String = Nothing
                    Dim ItemProduced As String = Nothing
                    Dim ItemNumbered As String = Nothing
                    Dim ItemYear As String = Nothing
                    Dim ItemExclusive As String = Nothing
                    Dim ItemLMC As String = Nothing
                    Dim ItemLWP As String = Nothing
                    Dim ItemMIP As String = Nothing
                    Dim ItemMISP As String = Nothing
                    Dim ItemDataSource As String = Nothing
                    Dim ItemPhotoSource As String = Nothing
                    Dim ItemImage As String = Nothing
                    Dim ItemRecNo As String = Nothing

                    ' Characters 1 to 15 hold the category, manufacturer and group codes read at
                    ' 305 to 312. z is raised before each read, so scanning starts at character 17
                    ' and character 16 is passed over.
                    z = 16

                    ' Category, manufacturer and group come from the form's text boxes, capped at
                    ' 300 characters. Every item on the page therefore gets the same values,
                    ' whatever its own codes are.
                    XCategory(w) = Trim(Mid(Category.Text, 1, 300))
                    HC(A) = XCategory(w)

                    ' Mid with a length beyond the text returns the whole text, so the 300 cap
                    ' trims only longer entries. An empty box gives an empty string.
                    XManufacturer(w) = Trim(Mid(Manufacturer.Text, 1, 300))
                    HM(A) = XManufacturer(w)

                    XGroup(w) = Trim(Mid(Group.Text, 1, 300))
                    HG(A) = XGroup(w)

                    ' Reads the 23 '|'-terminated fields that follow the codes, in this order:
                    ' name, detail, variation, wave, assortment, part number, UPC, ISBN, NIS,
                    ' produced, numbered, year, exclusive, the four prices, data source, photo
                    ' source, book number, page number, image field and record number. A field
                    ' with nothing before its '|' leaves LineIn as Nothing, and the later "<>
                    ' Nothing" tests rely on that.
                    For y = 1 To 23
                        ' LineIn is shared form state, not a local, so it must be emptied before
                        ' each field is gathered.
                        LineIn = Nothing
                        Do
                            ' The closing '|' is not appended, and z is left resting on it. The
                            ' next field's first increment therefore lands on the character just
                            ' after it.
                            z += 1
                            If Mid(Work(x), z, 1) <> "|" Then LineIn += Mid(Work(x), z, 1)
                        Loop While Mid(Work(x), z, 1) <> "|"
                        ' Each pass matches exactly one of these tests. The y numbers must follow
                        ' the record's field order, so inserting a field means renumbering every
                        ' test after it and raising the loop bound.
                        If y = 1 Then
                            ItemName = LineIn
                            XName(w) = LineIn
                        End If
                        If y = 2 Then
                            ItemDetail = LineIn
                            XDetail(w) = LineIn
                        End If
                        If y = 3 Then
                            ItemVariation = LineIn
                            XVariation(w) = LineIn
                        End If
                        If y = 4 Then
                            ItemWave = LineIn
                            XWave(w) = LineIn
                        End If
                        If y = 5 Then
                            ItemAssortment = LineIn
                            XAsst(w) = LineIn
                        End If
                        If y = 6 Then
                            ItemPartNo = LineIn
                            XPartNo(w) = LineIn
                        End If
                        If y = 7 Then
                            ItemUPC = LineIn
                            XUPC(w) = LineIn
                        End If
                        If y = 8 Then
                            ItemISBN = LineIn
                            XISBN(w) = LineIn
                        End If
                        If y = 9 Then
                            ItemNIS = LineIn
                            XNIS(w) = LineIn
                        End If
                        If y = 10 Then
                            ItemProduced = LineIn
                            XProduced(w) = LineIn
                        End If
                        If y = 11 Then
                            ItemNumbered = LineIn
                            XNumbered(w) = LineIn
                        End If
                        If y = 12 Then
                            ItemYear = LineIn
                            XYear(w) = LineIn
                        End If
                        If y = 13 Then
                            ItemExclusive = LineIn
                            XExclusive(w) = LineIn
                        End If
                        If y = 14 Then
                            ItemLMC = LineIn
                            XLMC(w) = LineIn
                        End If
                        If y = 15 Then
                            ItemLWP = LineIn
                            XLWP(w) = LineIn
                        End If
                        If y = 16 Then
                            ItemMIP = LineIn
                            XMIP(w) = LineIn
                        End If
                        If y = 17 Then
                            ItemMISP = LineIn
                            XMISP(w) = LineIn
                        End If
                        If y = 18 Then
                            ItemDataSource = LineIn
                            XDataC(w) = LineIn
                        End If
                        If y = 19 Then
                            ItemPhotoSource = LineIn
                            XPhotoC(w) = LineIn
                        End If
                        If y = 20 Then
                            ' BookNo and XBookNo receive field 20 as read, with no trimming.
                            BookNo = LineIn
                            XBookNo(w) = LineIn
                        End If
                        If y = 21 Then
                            PageNo = LineIn
                            XPageNo(w) = LineIn
                        End If
                        If y = 22 Then
                            ' Trim turns an empty field into an empty string. In VB that still
                            ' compares equal to Nothing, so later tests treat the image as
                            ' missing.
                            ItemImage = Trim(LineIn)
                            XImg(w) = Trim(LineIn)
                            ' A field of only spaces passes this test but yields an empty
                            ' 7-character name. A field shorter than 8 characters gives an empty
                            ' mask, because Mid past the end returns an empty string.
                            If LineIn <> Nothing Then
                                ' For a non-empty image field, the first 7 characters are the
                                ' image base name. Characters 8 to 33 are the 26-position photo
                                ' mask, one position for each letter a to z.
                                ItemImage = Trim(Mid(LineIn, 1, 7))
                                ' Example: a field of "ABCDEFG", then "ab", then 24 dashes gives
                                ' the name "ABCDEFG" and a mask of "ab" followed by 24 dashes.
                                XImg(w) = ItemImage
                                XImgAll(w) = Mid(LineIn, 8, 26)
                            End If
                        End If
                        ' Field 23 comes last, so the image field from 22 is already set when the
                        ' local photo scan below runs.
                        If y = 23 Then
                            ' The record number is kept exactly as read, untrimmed. The local file
                            ' names, the ASIN index and the serial padding all start from this
                            ' value.
                            ItemRecNo = LineIn
                            XRecNo(w) = LineIn

                            ' Reset for each item so that a local folder chosen for the previous
                            ' item does not carry over.
                            ImgPath = "http://www.collectibles.example/mdp/"

                            ' All twelve labels are recoloured for every item, white for web
                            ' photos and yellow for local ones. The last item processed sets the
                            ' final colour.
                            BookPhoto1.ForeColor = Color.White
                            BookPhoto2.ForeColor = Color.White
                            BookPhoto3.ForeColor = Color.White
                            BookPhoto4.ForeColor = Color.White
                            BookPhoto5.ForeColor = Color.White
                            BookPhoto6.ForeColor = Color.White
                            BookPhoto7.ForeColor = Color.White
                            BookPhoto8.ForeColor = Color.White
                            BookPhoto9.ForeColor = Color.White
                            BookPhoto10.ForeColor = Color.White
                            BookPhoto11.ForeColor = Color.White
                            BookPhoto12.ForeColor = Color.White

                            ' Local is form-level state, and only the value 1 turns on the disk
                            ' scan. Any other value keeps the web path and the mask from the
                            ' record.
                            If Local = 1 Then
                                ' A missing mask starts as 26 dashes so each file found can
                                ' overwrite its own position.
                                If XImgAll(w) = Nothing Then XImgAll(w) = "--------------------------"

                                BookPhoto1.ForeColor = Color.Yellow
                                BookPhoto2.ForeColor = Color.Yellow
                                BookPhoto3.ForeColor = Color.Yellow
                                BookPhoto4.ForeColor = Color.Yellow
                                BookPhoto5.ForeColor = Color.Yellow
                                BookPhoto6.ForeColor = Color.Yellow
                                BookPhoto7.ForeColor = Color.Yellow
                                BookPhoto8.ForeColor = Color.Yellow
                                BookPhoto9.ForeColor = Color.Yellow
                                BookPhoto10.ForeColor = Color.Yellow
                                BookPhoto11.ForeColor = Color.Yellow
                                BookPhoto12.ForeColor = Color.Yellow

                                ' Chr(96 + I) runs from 'a' to 'z'. Example: record "123" with I =
                                ' 3 checks C:\qaz\1\123c.jpg; the subfolder is the record number's
                                ' first character.
                                For I = 1 To 26
                                    ' The scan makes 26 file checks per item, so a full page of
                                    ' twelve items makes 312 checks against the disk.
                                    If My.Computer.FileSystem.FileExists("C:\qaz\" + Mid(ItemRecNo, 1, 1) + "\" + ItemRecNo + Chr(96 + I) + ".jpg") Then
                                        ' The Mid statement never lengthens the string, so a mask
                                        ' shorter than 26 characters keeps no letter beyond its
                                        ' end.
                                        Mid(XImgAll(w), I, 1) = Chr(96 + I)
                                    End If
                                Next

                                ' If no file was found, the mask goes back to Nothing. Otherwise
                                ' local photos are named after the record number, which replaces
                                ' the 7-character name from the image field.
                                If XImgAll(w) = "--------------------------" Then
                                    XImgAll(w) = Nothing
                                Else
                                    ItemImage = ItemRecNo
                                    XImg(w) = ItemRecNo
                                End If

                                ' This runs whether or not any file was found. An item with no
                                ' local photo still gets its photo name under the local folder,
                                ' built from the 7-character name in its image field.
                                ImgPath = "C:\QAZ\" + Mid(ItemRecNo, 1, 1) + "\"

                            End If

                        End If
                    Next

                    ReadFile = Nothing
                    ' Text1 and Text2 carry initializers, so they start empty for each item
                    ' instead of holding the previous item's text.
                    Dim Text1 As String = Nothing
                    Text0 = Nothing
                    Dim Text2 As String = Nothing
                    Stripped = Nothing

                    ' Header and ImgName need no initializer, because both are assigned for every
                    ' item before they are read.
                    Dim Header As String
                    Dim ImgName As String
                    ' y is reused as a flag for the ID lines at 359 to 389. The field loop left it
                    ' at 24.
                    y = 0
                    ' The first five characters index CatNames. Manufacturer and group are added
                    ' only when their codes differ from "00001", and the group is set off by a
                    ' blank line. Example: a record starting "000040000100007" lists category 4,
                    ' no manufacturer, and group 7.
                    Text1 = CatNames(Val(Mid(Work(x), 1, 5))) + CR

                    ' Codes are compared as text, so only the exact five characters "00001" are
                    ' skipped. Val is used only to index the name tables.
                    If Mid(Work(x), 6, 5) <> "00001" Then
                        Text1 += MfgNames(Val(Mid(Work(x), 6, 5))) + CR
                    End If

                    If Mid(Work(x), 11, 5) <> "00001" Then
                        Text1 += CR + GrpNames(Val(Mid(Work(x), 11, 5))) + CR
                    End If

                    ' Closes the name block with a blank line. Example: category "Toys" alone
                    ' gives "Toys", CR, CR; adding group "Robots" gives "Toys", CR, CR, "Robots",
                    ' CR, CR.
                    Text1 += CR

                    ' RTF header: the name in bold, with the rest of the description following on
                    ' the same line.
                    Header = "{\rtf1\ansi\deff0 \b " + ItemName + "\b0  "

                    ' Text0 is the one-line description. Example: name "Robot", NIS "X", detail
                    ' "with stand" and variation "red" give "Robot [X] with stand, red".
                    Text0 = ItemName
                    ' VB compares Nothing as if it were an empty string. A field that is Nothing
                    ' and one that is "" both fail this test and add nothing.
                    If ItemNIS <> Nothing Then Text0 += " [" + ItemNIS + "]"

                    ' Text that starts with "with ", "for " or "includ" reads as a continuation
                    ' and gets no comma before it.
                    If ItemDetail <> Nothing Then
                        ' B is set to 1 for every field, so a comma is the default and only the
                        ' three prefixes remove it.
                        B = 1
                        ' The prefix tests are case-sensitive. "With stand" starts with a capital
                        ' letter and still gets a comma.
                        If Mid(ItemDetail, 1, 5) = "with " Then B = 0
                        If Mid(ItemDetail, 1, 4) = "for " Then B = 0
                        If Mid(ItemDetail, 1, 6) = "includ" Then B = 0

                        If B = 1 Then Text0 += ","
                        ' Example: after "Robot", "blue base" gives "Robot, blue base", while "for
                        ' display" gives "Robot for display".
                        Text0 += " " + ItemDetail

                    End If

                    ' The variation is tested on its own, so detail and variation each keep or
                    ' drop their comma independently.
                    If ItemVariation <> Nothing Then
                        B = 1
                        If Mid(ItemVariation, 1, 5) = "with " Then B = 0
                        If Mid(ItemVariation, 1, 4) = "for " Then B = 0
                        If Mid(ItemVariation, 1, 6) = "includ" Then B = 0

                        If B = 1 Then Text0 += ","
                        Text0 += " " + ItemVariation

                    End If

                    ' Example: produced "500" adds ", 500 produced". An empty field adds nothing.
                    If ItemProduced <> Nothing Then Text0 += ", " + ItemProduced + " produced"
                    ' Only "y" or "Y" counts as numbered.
                    If LCase(ItemNumbered) = "y" Then Text0 += ", individually numbered"
                    ' Example: exclusive "Store" adds ", exclusive to Store".
                    If ItemExclusive <> Nothing Then Text0 += ", exclusive to " + ItemExclusive
                    ' The year is appended last, so when present it closes the one-line
                    ' description in parentheses.
                    If ItemYear <> Nothing Then Text0 += " (" + ItemYear + ")"

                    ' Captured before the blank line and the ID lines are added, so HN keeps only
                    ' the one-line description.
                    HN(A) = Text0

                    ' Short title made of the name, variation and year only.
                    HeaderText = ItemName
                    ' Example: name "Robot" with variation "red" gives "Robot, red". A year then
                    ' adds a space and the year in parentheses.
                    If ItemVariation <> Nothing Then HeaderText = HeaderText + ", " + ItemVariation
                    If ItemYear <> Nothing Then HeaderText = HeaderText + " (" + ItemYear + ")"

                    ' Carets are stripped from the title here. The other texts keep them until the
                    ' name has been cut out of the description.
                    HeaderText = HeaderText.Replace("^", "")

                    ' Two CR values separate the one-line description from the ID lines that
                    ' follow.
                    Text0 += CR + CR

                    ' Each ID line goes into the full text and, as one sentence, into HX.
                    If ItemWave <> Nothing Then
                        ' Example: wave "3" adds the line "Production wave: 3" to the full text
                        ' and the sentence "Production wave: 3. " to HX.
                        Text0 += "Production wave: " + ItemWave + CR
                        y = 1
                        HX(A) += "Production wave: " + ItemWave + ". "
                    End If

                    If ItemAssortment <> Nothing Then
                        Text0 += "Assortment: " + ItemAssortment + CR
                        y = 1
                        HX(A) += "Assortment: " + ItemAssortment + ". "
                    End If

                    If ItemPartNo <> Nothing Then
                        Text0 += "Part No.: " + ItemPartNo + CR
                        y = 1
                        HX(A) += "Part No.: " + ItemPartNo + ". "
                    End If

                    If ItemUPC <> Nothing Then
                        Text0 += "UPC: " + ItemUPC + CR
                        y = 1
                        HX(A) += "UPC: " + ItemUPC + ". "
                    End If

                    ' ISBN is the last ID line. Every HX append ends with ". ", so a non-empty HX
                    ' ends with a trailing space.
                    If ItemISBN <> Nothing Then
                        Text0 += "ISBN: " + ItemISBN + CR
                        y = 1
                        HX(A) += "ISBN: " + ItemISBN + ". "
                    End If

                    ' Adds one blank line after the ID block, and only if an ID line was written.
                    If y = 1 Then Text0 += CR

                    ' Text0 now holds the one-line description, the blank lines and any ID lines,
                    ' but no prices or sources. The RTF header therefore receives only these parts
                    ' at this step.
                    Stripped = Text0

                    ' String.Replace throws when ItemName is Nothing or empty. The Catch then
                    ' leaves Stripped equal to the whole of Text0. Replace also removes the name
                    ' wherever it appears again inside the detail text.
                    Try
                        Stripped = Stripped.Replace(ItemName, "")
                    Catch ex As Exception

                    End Try

                    ' Header already holds the name in bold, so the description goes in without
                    ' it.
                    Header += Stripped

                    ' Flattens the header to a single line. One pass of the double-space Replace
                    ' only halves runs of spaces: four spaces become two, and three also become
                    ' two.
                    Header = Header.Replace(CR, " ")
                    Header = Header.Replace("  ", " ")
                    ' Example trace: "...\b Robot\b0  " followed by ", red" becomes "...\b
                    ' Robot\b0 , red" after the double-space pass, and "...\b Robot\b0, red" after
                    ' this one.
                    Header = Header.Replace(" ,", ",")
                    ' \fs counts half-points, so the prices and sources below appear at 7 point.
                    Header += "\line \fs14 "

                    ' Multiplies each price guide value by the rate in CVal. Val and Str always
                    ' use '.' as the decimal mark whatever the locale, so the InStr searches below
                    ' find it.
                    LMCcvt = Trim(Str(Val(ItemLMC) * Val(CVal)))
                    ' An empty or non-numeric price reads as 0. It then shows as 0.00, or as 0 in
                    ' yen, after the formatting below.
                    LWPcvt = Trim(Str(Val(ItemLWP) * Val(CVal)))
                    MIPcvt = Trim(Str(Val(ItemMIP) * Val(CVal)))
                    MISPcvt = Trim(Str(Val(ItemMISP) * Val(CVal)))

                    ' Cuts each price to two decimals without rounding. Examples: "12" becomes
                    ' "12.00", "12.5" becomes "12.50", and "3.14159" becomes "3.14".
                    If CSign <> "¥" Then
                        CVTx = InStr(LMCcvt, ".")
                        If CVTx = 0 Then LMCcvt += ".00"
                        ' The extra "00" guarantees at least two digits after the point before the
                        ' cut. For example, "12.5" becomes "12.500" and is then cut to "12.50".
                        LMCcvt += "00"
                        CVTx = InStr(LMCcvt, ".")
                        ' CVTx is looked up again because a point may just have been added. Mid
                        ' keeps everything up to two characters past it.
                        LMCcvt = Mid(LMCcvt, 1, CVTx + 2)

                        ' LWP, MIP and MISP repeat the same four steps as LMC. The four blocks
                        ' must stay alike so that all prices share one format.
                        CVTx = InStr(LWPcvt, ".")
                        If CVTx = 0 Then LWPcvt += ".00"
                        LWPcvt += "00"
                        CVTx = InStr(LWPcvt, ".")
                        LWPcvt = Mid(LWPcvt, 1, CVTx + 2)

                        CVTx = InStr(MIPcvt, ".")
                        If CVTx = 0 Then MIPcvt += ".00"
                        MIPcvt += "00"
                        CVTx = InStr(MIPcvt, ".")
                        MIPcvt = Mid(MIPcvt, 1, CVTx + 2)

                        CVTx = InStr(MISPcvt, ".")
                        If CVTx = 0 Then MISPcvt += ".00"
                        MISPcvt += "00"
                        CVTx = InStr(MISPcvt, ".")
                        MISPcvt = Mid(MISPcvt, 1, CVTx + 2)
                    End If

                    ' Yen values drop the fraction without rounding: "1234.9" becomes "1234".
                    If CSign = "¥" Then
                        CVTx = InStr(LMCcvt, ".")
                        ' A whole number has no point and is left as it is.
                        If CVTx > 0 Then LMCcvt = Mid(LMCcvt, 1, CVTx - 1)
                        CVTx = InStr(LWPcvt, ".")
                        If CVTx > 0 Then LWPcvt = Mid(LWPcvt, 1, CVTx - 1)
                        CVTx = InStr(MIPcvt, ".")
                        If CVTx > 0 Then MIPcvt = Mid(MIPcvt, 1, CVTx - 1)
                        CVTx = InStr(MISPcvt, ".")
                        If CVTx > 0 Then MISPcvt = Mid(MISPcvt, 1, CVTx - 1)
                    End If

                    ' The order is LMC / LWP / MIP / MISP. Text0, HV and Header must keep the same
                    ' order.
                    Text0 += CSign + LMCcvt + " / "
                    ' Example: with rate 1, CSign "$" and prices 10, 12.5, 20 and empty, the line
                    ' reads "$10.00 / $12.50 / $20.00 / $0.00".
                    Text0 += CSign + LWPcvt + " / "
                    Text0 += CSign + MIPcvt + " / "
                    ' The last price ends the line, and a blank line follows before the sources.
                    Text0 += CSign + MISPcvt + CR + CR

                    ' Relies on HV having been emptied at 103.
                    HV(A) += CSign + LMCcvt + " / "
                    HV(A) += CSign + LWPcvt + " / "
                    HV(A) += CSign + MIPcvt + " / "
                    ' HV holds the four prices on one line, with no trailing separator.
                    HV(A) += CSign + MISPcvt

                    ' Header gets the same prices, then an RTF line break before the sources.
                    Header += CSign + LMCcvt + " / "
                    Header += CSign + LWPcvt + " / "
                    Header += CSign + MIPcvt + " / "
                    Header += CSign + MISPcvt + " \line "

                    Stripped = Nothing
                    If ItemDataSource <> Nothing Then
                        ' Each source gets a heading line, with its text on the line below.
                        Text0 += "Data Source(s):" + CR + ItemDataSource + CR
                        HD(A) += "Data Source(s):" + ItemDataSource + ". "
                    End If
                    If ItemPhotoSource <> Nothing Then
                        Text0 += "Photo Source(s):" + CR + ItemPhotoSource + CR
                        HD(A) += "Photo Source(s):" + ItemPhotoSource + ". "
                    End If

                    ' Whenever either source exists, HD is rebuilt from scratch. Example: data "a"
                    ' and photos "b" give "Source(s) - Data: a /  Photos: b", with two spaces
                    ' after the slash.
                    If ItemDataSource <> Nothing Or ItemPhotoSource <> Nothing Then
                        HD(A) = "Source(s) -"
                        If ItemDataSource <> Nothing Then HD(A) += " Data: " + ItemDataSource
                        If ItemDataSource <> Nothing And ItemPhotoSource <> Nothing Then HD(A) += " / "
                        If ItemPhotoSource <> Nothing Then HD(A) += " Photos: " + ItemPhotoSource
                    End If

                    ' Sources go into the header in italics, each on its own RTF line, after the
                    ' price line.
                    If ItemDataSource <> Nothing Then Header += "\line \i Data Source(s):" + ItemDataSource + " \i0 "
                    If ItemPhotoSource <> Nothing Then Header += "\line \i Photo Source(s):" + ItemPhotoSource + " \i0 "

                    ' Closes the RTF group opened at the start of Header.
                    Header += "}"

                    ' Carets are removed only after assembly, so the Replace at 394 still matched
                    ' the name with its carets. PassName at 639 keeps them.
                    Header = Header.Replace("^", "")
                    Text0 = Text0.Replace("^", "")
                    HN(A) = HN(A).Replace("^", "")
                    ' ReadFile keeps the description as it was before the category lines are added
                    ' in front and before the wrap below.
                    ReadFile = Text0

                    ' Text0 now starts with category, manufacturer and group. This form goes to
                    ' TTPass.
                    Text0 = Text1 + Text0

                    ' Wraps at the first space after column 50 by replacing that space with CR, so
                    ' the length does not change. A line with no space past column 50 stays long.
                    z = 0

                    ' z counts the column within the current line of the combined text.
                    For y = 1 To Len(Text0)
                        z += 1
                        ' After a character equal to CR the counter is 1. On the second and later
                        ' lines a space at position 50 already qualifies, while on the first line
                        ' it must be at position 51 or later.
                        If Mid(Text0, y, 1) = CR Then z = 1
                        If Mid(Text0, y, 1) = " " And z > 50 Then
                            ' The Mid statement keeps the length unchanged, so the loop bound
                            ' taken from Len(Text0) when the For began stays valid.
                            Mid(Text0, y, 1) = CR
                            z = 1
                        End If
                    Next

                    ' Photo 'a' is tried first. An empty Registration.SubExp gives nophoto.jpg,
                    ' and a missing or all-dash image field gives Missing.jpg, which wins because
                    ' it is checked last.
                    ImgName = ImgPath + LCase(ItemImage) + "a.jpg"
                    ' Both fallbacks use Path, not ImgPath, so they do not depend on the local or
                    ' web choice.
                    If Registration.SubExp.Text = Nothing Then ImgName = Path + "nophoto.jpg"
                    ' In local mode with any file found, ItemImage holds the record number. An
                    ' empty image field then does not lead to Missing.jpg here.
                    If ItemImage = Nothing Or ItemImage = "--------------------------" Then ImgName = Path + "Missing.jpg"

                    If WorkBox.Text <> "Catalog" Then

                        ' Mirror at this slot's page position, minus the 1 added at 84, gives the
                        ' Collection index. Example: page 2 with w = 3 reads Mirror(15); if that
                        ' holds "43", z2 is 42.
                        z2 = Val(Mirror(Val(PageBox.Text) * 12 - (12 - w))) - 1

                        ' Collection record layout used below: 1 to 2 status; 3 to 10 acquired, as
                        ' three parts of 2, 2 and 4 characters; 11 to 16 the six-character catalog
                        ' serial; 17 the condition letter; 18 the grade digit; 19 to 26 paid; from
                        ' 27 up to the next '|' the photo URL; and the text after the last '|'
                        ' before the final character as notes.
                        Collected = Mid(Collection(z2), 1, 2)

                        ' XCollNo holds the two-character status code. The Catalog icon scan reads
                        ' the same two characters.
                        XCollNo(w) = Collected

                        ' Example: characters 3 to 10 "aabbcccc" give "aa/bb/cccc".
                        Acq = Mid(Collection(z2), 3, 2) + "/" + Mid(Collection(z2), 5, 2) + "/" + Mid(Collection(z2), 7, 4)
                        XAcq(w) = Acq
                        CollRec = Mid(Collection(z2), 11, 6)
                        ' The condition letter and grade digit are stored raw in XCnd1 and XCnd2.
                        ' The change from "0" to "10" below affects only the displayed text.
                        Cnd1 = Mid(Collection(z2), 17, 1)
                        XCnd1(w) = Cnd1
                        Cnd2 = Mid(Collection(z2), 18, 1)
                        XCnd2(w) = Cnd2
                        ' XPaid keeps the leading zeros. Only the local copy is trimmed for
                        ' display.
                        Paid = Mid(Collection(z2), 19, 8)
                        XPaid(w) = Paid

                        ' Notes are the text after the last '|' before the record's final
                        ' character. Example: an ending of "|boxed|" gives "boxed", and an ending
                        ' of "||" gives no notes.
                        If Mid(Collection(z2), Len(Collection(z2)) - 1, 1) = "|" Then
                            Notes = Nothing
                            z = Len(Collection(z2)) - 1
                        Else
                            ' The scan starts at the last character, and the first step moves to
                            ' the one before it. The test above has already shown that character
                            ' is not a '|'.
                            z = Len(Collection(z2))
                            Do
                                z -= 1
                            Loop Until Mid(Collection(z2), z, 1) = "|"
                            ' The length leaves out the record's final character. Example: length
                            ' 40 with the last '|' before it at 34 gives characters 35 to 39.
                            Notes = Mid(Collection(z2), z + 1, Len(Collection(z2)) - z - 1)
                        End If
                        XNotes(w) = Notes

                        ' The URL runs from character 27 to the next '|'. A '|' at 27 means there
                        ' is none. If no '|' follows, the scan below never stops.
                        If Mid(Collection(z2), 27, 1) = "|" Then
                            URL = Nothing
                        Else
                            ' z starts at 26, so the first increment tests character 27, the first
                            ' character of the URL.
                            z = 26
                            Do
                                z += 1
                            Loop Until Mid(Collection(z2), z, 1) = "|"
                            ' Example: a '|' at character 45 gives a URL of characters 27 to 44,
                            ' which is 18 characters.
                            URL = Mid(Collection(z2), 27, z - 27)
                        End If
                        XURL(w) = URL

                        Text2 = Nothing
                        ' Text2 collects the purchase details that collection mode shows below the
                        ' description.
                        Text2 += "Acquired: " + Acq + CR
                        y = 0
                        ' Leading zeros become spaces and are then trimmed; the scan stops at the
                        ' first other character. Example: "00012.50" becomes "12.50" and
                        ' "10500.00" stays "10500.00".
                        Do
                            ' An all-zero paid field turns all eight characters into spaces. The
                            ' scan then reads past the end, gets an empty string and stops, so
                            ' only CSign is shown after "Paid: ".
                            y += 1
                            If Mid(Paid, y, 1) = "0" Then Mid(Paid, y, 1) = " "
                        Loop Until Mid(Paid, y, 1) <> " "

                        Paid = Trim(Paid)

                        ' A whole part made only of zeros leaves ".50", which is shown as "0.50".
                        If Mid(Paid, 1, 1) = "." Then Paid = "0" + Paid

                        Text2 += "Paid: " + CSign + Trim(Paid) + CR


                        ' Grade digit 0 stands for 10. Letters A to D map to MISP, MIP, LWP and
                        ' LMC; any other letter adds no condition line.
                        If Cnd2 = "0" Then Cnd2 = "10"
                        If Cnd1 = "A" Then
                            ' Example: letter "B" with digit "0" gives the line "MIP 10".
                            Text2 += "MISP " + (Cnd2) + CR
                        End If
                        If Cnd1 = "B" Then
                            Text2 += "MIP " + (Cnd2) + CR
                        End If
                        If Cnd1 = "C" Then
                            Text2 += "LWP " + (Cnd2) + CR
                        End If
                        If Cnd1 = "D" Then
                            Text2 += "LMC " + (Cnd2) + CR
                        End If

                        ' A blank line comes before the photo and notes lines, and only when at
                        ' least one of them exists.
                        If URL <> Nothing Or Notes <> Nothing Then Text2 += CR
                        ' With both a URL and notes, the photo line is followed by CR and then the
                        ' notes. With only one of them, no CR follows it.
                        If URL <> Nothing Then
                            Text2 += "Photo: " + URL
                            If Notes <> Nothing Then Text2 += CR
                        End If
                        If Notes <> Nothing Then
                            ' Tabs in stored notes are shown as line breaks.
                            Notes = Notes.Replace(ControlChars.Tab, ControlChars.Lf)
                            ' The notes line ends Text2 without a trailing CR. The slot code adds
                            ' two CRs after Text2 when it builds the full text.
                            Text2 += "Notes: " + Notes
                        End If

                        ' z2 can be reused because the Collection index is not needed after this
                        ' point. This is the same wrap at column 50 as at 492.
                        z2 = 0
                        For y = 1 To Len(Text2)
                            z2 += 1
                            If Mid(Text2, y, 1) = CR Then z2 = 1
                            If Mid(Text2, y, 1) = " " And z2 > 50 Then
                                Mid(Text2, y, 1) = CR
                                z2 = 1
                            End If
                        Next
                    End If

                    ' Slot 1 of 12. The blocks for w = 2 to 12 repeat it with their own controls
                    ' and index, so a change here has to be made in all twelve.
                    If w = 1 Then

                        ' Catalog record number. In collection mode, 642 replaces it.
                        RecNo1.Text = ItemRecNo
                        ' In Catalog mode the icons are marked from every Collection entry that
                        ' carries this item's serial. Example: record "123" pads to "000123".
                        ' Status 01 means owned, 02 spare, and 03 or 04 wanted, and several
                        ' entries can light several icons. The scan starts at index 1 and stops at
                        ' the first empty entry, so Collection must hold an empty entry after its
                        ' last record.
                        If WorkBox.Text = "Catalog" Then
                            ' Right keeps the last six characters. Example: "42" gives "000042",
                            ' and "1234567" gives "234567".
                            SerialNo = Microsoft.VisualBasic.Right("000000" + Trim(ItemRecNo), 6)
                            ' The three icons are hidden first, so only matching Collection
                            ' entries can set their flags.
                            OwnIt01.Visible = False
                            SpareIt01.Visible = False
                            WantIt01.Visible = False
                            CVNo = 0
                            Do
                                CVNo += 1
                                ' Entries are matched by serial text alone. A matching entry whose
                                ' status is outside 01 to 04 sets no flag.
                                If Mid(Collection(CVNo), 11, 6) = SerialNo Then
                                    If Mid(Collection(CVNo), 1, 2) = "01" Then OwnIt01.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "02" Then SpareIt01.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "03" Then WantIt01.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "04" Then WantIt01.Visible = True
                                End If
                            Loop Until Collection(CVNo) = Nothing
                        End If

                        ' Visible serves as a temporary flag here. Afterwards all three icons are
                        ' shown and the image carries the state. Outside Catalog mode nothing in
                        ' this method sets the flags, so the icons' existing Visible state chooses
                        ' the images. Control.Visible reads False while the form or a parent
                        ' container is hidden, so the flags only hold while the page is on screen.
                        If OwnIt01.Visible = True Then
                            ' A flagged icon shows its own picture.
                            OwnIt01.Image = OwnImage.Image
                        Else
                            OwnIt01.Image = HoleImage.Image
                            OwnIt01.Visible = True
                        End If

                        If WantIt01.Visible = True Then
                            WantIt01.Image = WantImage.Image
                        Else
                            WantIt01.Image = HoleImage.Image
                            WantIt01.Visible = True
                        End If

                        If SpareIt01.Visible = True Then
                            SpareIt01.Image = SpareImage.Image
                        Else
                            SpareIt01.Image = HoleImage.Image
                            SpareIt01.Visible = True
                        End If

                        ' Raw name, carets included.
                        PassName(1) = ItemName

                        If WorkBox.Text <> "Catalog" Then
                            ' Mirror minus the 1 added at 84. Str leaves a leading space, so the
                            ' box shows " 42", not "42". page*12 - 11 is the first position, so
                            ' page 1 reads Mirror(1).
                            RecNo1.Text = Str(Val(Mirror(Val(PageBox.Text) * 12 - 11) - 1))
                        End If

                        ' In collection mode, 721 replaces this with the purchase details
                        ' appended.
                        TTPass(1) = Text0

                        ' The description box, its check box and Update01 are shown for every
                        ' filled slot. This method only ever sets them visible, never hidden.
                        ItemDesc01.Visible = True
                        ItemDesc01.BackColor = Color.White
                        CheckBox1.Visible = True

                        ItemDesc01.Rtf = Header
                        ' In collection mode, 719 replaces this, and 725 then adds the names in
                        ' front. 725 must stay after both lines.
                        FullText1.Text = ReadFile
                        Update01.Visible = True

                        FullText1.BackColor = Color.White
                        ItemDesc01.Text = HeaderText

                        ' With PhotosOff checked, PictureBox1 keeps its previous location unless
                        ' the nophoto fallback further down applies.
                        If PhotosOff.Checked = False Then
                            ' If the mask has no photo 'a' but has another letter, the first
                            ' letter present is used. Example: "--c-e" followed by dashes gives u
                            ' = "c", and the name's "a.jpg" ending becomes "c.jpg". A Nothing mask
                            ' makes Mid return an empty string, and nothing changes.
                            If Mid(XImgAll(1), 1, 1) = "-" And XImgAll(1) <> Dash Then

                                u = Mid(Trim(XImgAll(1).Replace("-", "")), 1, 1)

                                ImgName = ImgName.Replace("a.jpg", u + ".jpg")

                            End If

                            ' In local mode an all-dash mask was already turned into Nothing at
                            ' 283, so only a mask read from the record can match here. URL is
                            ' assigned only in collection mode; in Catalog mode it stays Nothing
                            ' from its declaration.
                            If URL = Nothing And XImgAll(1) = "--------------------------" Then
                                ImgName = Path + "Missing.jpg"
                            End If

                            If URL = Nothing Then

                                PictureBox1.ImageLocation = ImgName

                                If WorkBox.Text <> "Catalog" Then
                                    ' SubPic01 is touched only in collection mode. It is shown for
                                    ' every item whose photo is not Missing.jpg.
                                    SubPic01.Visible = True
                                    ' The comparison ignores case, so the Missing.jpg chosen above
                                    ' matches whatever case Path has.
                                    If LCase(PictureBox1.ImageLocation) = LCase(Path + "Missing.jpg") Then SubPic01.Visible = False
                                End If

                            End If

                            ' A photo URL from the collection record takes precedence over every
                            ' file name chosen above.
                            If URL <> Nothing Then
                                PictureBox1.ImageLocation = URL
                                ' A photo from a URL hides SubPic01.
                                SubPic01.Visible = False
                            End If
                        End If

                        ' When Cfg(13) is "1", the record number appears on this slot's label.
                        If Cfg(13) = "1" Then
                            ' The label keeps the colour set when the item was read, yellow in
                            ' local mode and white otherwise.
                            BookPhoto1.Text = ItemRecNo
                            BookPhoto1.Visible = True
                        End If

                        If XImgAll(1) <> Nothing Then PictureBox1.BackColor = Color.White
                        ' Each of the 26 positions is either a dash or a letter. Fewer than 25
                        ' dashes means at least two photos, and only then does the Plus button
                        ' appear. Example: "ab" followed by 24 dashes counts 24 dashes.
                        If XImgAll(1) <> Nothing Then

                            'https://stackoverflow.com/questions/9916090/how-can-i-tell-if-regular-expression-came-up-empty

                            If rgx.Matches(XImgAll(1)).Count < 25 Then
                                Plus01.Visible = True
                            Else
                                ' A mask with a single letter has 25 dashes, so the Plus button
                                ' hides. Example: "a" followed by 25 dashes.
                                Plus01.Visible = False
                            End If

                        End If

                        ' ASIN is indexed by the record number. An empty or non-numeric record
                        ' number reads index 0.
                        If Trim(ASIN(Val(ItemRecNo))) <> Nothing Then Chart01.Visible = True

                        ' Only values of 11 to 14 characters count as a UPC. Other lengths are
                        ' cleared in XUPC too, so later readers of XUPC see Nothing.
                        If Len(XUPC(1)) < 11 Or Len(XUPC(1)) > 14 Then XUPC(1) = Nothing

                        ' Nothing in this method hides these buttons again.
                        If XUPC(1) <> Nothing Then
                            UPC01.Visible = True
                            UPC201.Visible = True
                            EBAY01.Visible = True
                            Mercari01.Visible = True
                            gg01.Visible = True
                        End If

                        If WorkBox.Text <> "Catalog" Then
                            ' Two CRs end the text, and any Magic prefix is added in front at 725.
                            FullText1.Text = ReadFile + Text2 + CR + CR
                            ' The tooltip on the photo shows only the wrapped purchase details,
                            ' not the description.
                            ToolTip1.SetToolTip(PictureBox1, Text2)
                            ' TTPass(1) gets the wrapped description with its category lines,
                            ' followed by the wrapped purchase details.
                            TTPass(1) = Text0 + Text2
                        End If


                        ' Neither Text1 nor ReadFile was wrapped. FullText1 therefore gets the
                        ' description parts unwrapped, while TTPass holds the wrapped form.
                        If Magic.Checked Then FullText1.Text = Text1 + FullText1.Text
                        ' Runs whether or not PhotosOff is checked, and replaces the photo chosen
                        ' above whenever there is no URL.
                        If PhotoStatus = 0 And URL = Nothing Then PictureBox1.ImageLocation = Path + "nophoto.jpg"

                        ' The buttons stack 20 pixels apart below Plus, with Plus and Chart
                        ' skipped when hidden. Example: Plus.Top of 100 with both shown puts Chart
                        ' at 120, UPC at 140 and gg at 220. Positions are set even for hidden
                        ' buttons.
                        If Plus01.Visible = False Then
                            Chart01.Top = Plus01.Top
                        Else
                            ' Chart01 drops 20 pixels below Plus01 only when Plus01 is shown.
                            ' Otherwise it takes Plus01's place.
                            Chart01.Top = Plus01.Top + 20
                        End If

                        If Chart01.Visible = False Then
                            ' Example: Plus01 at 100, shown, with Chart01 hidden puts Chart01 at
                            ' 120 and UPC01 also at 120.
                            UPC01.Top = Chart01.Top
                        Else
                            UPC01.Top = Chart01.Top + 20
                        End If

                        UPC201.Top = UPC01.Top + 20
                        EBAY01.Top = UPC201.Top + 20
                        Mercari01.Top = EBAY01.Top + 20
                        gg01.Top = Mercari01.Top + 20

                    End If
                    ' Slot 2, with the same steps as slot 1.
                    If w = 2 Then

                        RecNo2.Text = ItemRecNo

                        If WorkBox.Text = "Catalog" Then
                            SerialNo = Microsoft.VisualBasic.Right("000000" + Trim(ItemRecNo), 6)
                            OwnIt02.Visible = False
                            SpareIt02.Visible = False
                            WantIt02.Visible = False
                            ' Each slot scans Collection from its first entry. A full page in
                            ' Catalog mode therefore walks Collection twelve times.
                            CVNo = 0
                            Do
                                CVNo += 1
                                If Mid(Collection(CVNo), 11, 6) = SerialNo Then
                                    If Mid(Collection(CVNo), 1, 2) = "01" Then OwnIt02.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "02" Then SpareIt02.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "03" Then WantIt02.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "04" Then WantIt02.Visible = True
                                End If
                            Loop Until Collection(CVNo) = Nothing
                        End If

                        If OwnIt02.Visible = True Then
                            OwnIt02.Image = OwnImage.Image
                        Else
                            OwnIt02.Image = HoleImage.Image
                            OwnIt02.Visible = True
                        End If

                        If WantIt02.Visible = True Then
                            WantIt02.Image = WantImage.Image
                        Else
                            WantIt02.Image = HoleImage.Image
                            WantIt02.Visible = True
                        End If

                        If SpareIt02.Visible = True Then
                            SpareIt02.Image = SpareImage.Image
                        Else
                            SpareIt02.Image = HoleImage.Image
                            SpareIt02.Visible = True
                        End If

                        PassName(2) = ItemName

                        If WorkBox.Text <> "Catalog" Then
                            ' page*12 - 10 is this slot's position, the same value that 509
                            ' computes for w = 2. Example: page 1 reads Mirror(2).
                            RecNo2.Text = Str(Val(Mirror(Val(PageBox.Text) * 12 - 10) - 1))
                        End If

                        ' TTPass(2) gets the wrapped description. In collection mode it is
                        ' replaced further down with the purchase details appended.
                        TTPass(2) = Text0

                        ItemDesc02.Visible = True
                        ItemDesc02.BackColor = Color.White
                        CheckBox2.Visible = True

                        ItemDesc02.Rtf = Header
                        FullText2.Text = ReadFile
                        Update02.Visible = True

                        FullText2.BackColor = Color.White
                        ItemDesc02.Text = HeaderText

                        If PhotosOff.Checked = False Then
                            ' XImgAll(2) is this item's mask, because w is 2 in this block.
                            If Mid(XImgAll(2), 1, 1) = "-" And XImgAll(2) <> Dash Then
                                u = Mid(Trim(XImgAll(2).Replace("-", "")), 1, 1)
                                ImgName = ImgName.Replace("a.jpg", u + ".jpg")
                            End If

                            If URL = Nothing And XImgAll(2) = "--------------------------" Then
                                ImgName = Path + "Missing.jpg"
                            End If

                            If URL = Nothing Then

                                ' ImgName was built for this item alone, so slot 2 shows its own
                                ' photo even though the variable is shared between items.
                                PictureBox2.ImageLocation = ImgName

                                If WorkBox.Text <> "Catalog" Then
                                    SubPic02.Visible = True
                                    If LCase(PictureBox2.ImageLocation) = LCase(Path + "Missing.jpg") Then SubPic02.Visible = False
                                End If

                            End If

                            If URL <> Nothing Then
                                PictureBox2.ImageLocation = URL
                                SubPic02.Visible = False
                            End If
                        End If

                        If Cfg(13) = "1" Then
                            BookPhoto2.Text = ItemRecNo
                            BookPhoto2.Visible = True
                        End If

                        If XImgAll(2) <> Nothing Then PictureBox2.BackColor = Color.White
                        If XImgAll(2) <> Nothing Then

                            'https://stackoverflow.com/questions/9916090/how-can-i-tell-if-regular-expression-came-up-empty

                            If rgx.Matches(XImgAll(2)).Count < 25 Then
                                Plus02.Visible = True
                            Else
                                Plus02.Visible = False
                            End If

                        End If

                        ' Val skips spaces, so an untrimmed record number such as " 12" still
                        ' reads ASIN index 12.
                        If Trim(ASIN(Val(ItemRecNo))) <> Nothing Then Chart02.Visible = True

                        ' Example: a 12-character UPC keeps its buttons. A 10-character value is
                        ' cleared, and its buttons are not made visible.
                        If Len(XUPC(2)) < 11 Or Len(XUPC(2)) > 14 Then XUPC(2) = Nothing

                        If XUPC(2) <> Nothing Then
                            UPC02.Visible = True
                            UPC202.Visible = True
                            EBAY02.Visible = True
                            Mercari02.Visible = True
                            gg02.Visible = True
                        End If

                        If WorkBox.Text <> "Catalog" Then
                            ' In collection mode FullText2 ends with two CR values after the
                            ' purchase details.
                            FullText2.Text = ReadFile + Text2 + CR + CR
                            ToolTip1.SetToolTip(PictureBox2, Text2)
                            TTPass(2) = Text0 + Text2
                        End If

                        If Magic.Checked Then FullText2.Text = Text1 + FullText2.Text
                        ' PhotoStatus 0 puts nophoto.jpg in the box whenever there is no URL,
                        ' replacing any file name chosen above.
                        If PhotoStatus = 0 And URL = Nothing Then PictureBox2.ImageLocation = Path + "nophoto.jpg"
                        If Plus02.Visible = False Then
                            Chart02.Top = Plus02.Top
                        Else
                            Chart02.Top = Plus02.Top + 20
                        End If

                        If Chart02.Visible = False Then
                            UPC02.Top = Chart02.Top
                        Else
                            UPC02.Top = Chart02.Top + 20
                        End If

                        ' UPC202 and the three buttons after it step down 20 pixels each, whether
                        ' or not they are visible.
                        UPC202.Top = UPC02.Top + 20
                        EBAY02.Top = UPC202.Top + 20
                        Mercari02.Top = EBAY02.Top + 20
                        gg02.Top = Mercari02.Top + 20

                    End If
                    ' Slot 3, with the same steps as slot 1.
                    If w = 3 Then

                        RecNo3.Text = ItemRecNo

                        If WorkBox.Text = "Catalog" Then
                            ' SerialNo is shared by all slots, but it is recomputed here before
                            ' being compared.
                            SerialNo = Microsoft.VisualBasic.Right("000000" + Trim(ItemRecNo), 6)
                            OwnIt03.Visible = False
                            SpareIt03.Visible = False
                            WantIt03.Visible = False
                            CVNo = 0
                            Do
                                CVNo += 1
                                If Mid(Collection(CVNo), 11, 6) = SerialNo Then
                                    If Mid(Collection(CVNo), 1, 2) = "01" Then OwnIt03.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "02" Then SpareIt03.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "03" Then WantIt03.Visible = True
                                    ' Statuses 03 and 04 both light WantIt03, so the icon cannot
                                    ' tell them apart.
                                    If Mid(Collection(CVNo), 1, 2) = "04" Then WantIt03.Visible = True
                                End If
                            Loop Until Collection(CVNo) = Nothing
                        End If

                        If OwnIt03.Visible = True Then
                            OwnIt03.Image = OwnImage.Image
                        Else
                            OwnIt03.Image = HoleImage.Image
                            OwnIt03.Visible = True
                        End If

                        If WantIt03.Visible = True Then
                            WantIt03.Image = WantImage.Image
                        Else
                            WantIt03.Image = HoleImage.Image
                            WantIt03.Visible = True
                        End If

                        If SpareIt03.Visible = True Then
                            SpareIt03.Image = SpareImage.Image
                        Else
                            SpareIt03.Image = HoleImage.Image
                            SpareIt03.Visible = True
                        End If

                        PassName(3) = ItemName

                        If WorkBox.Text <> "Catalog" Then
                            ' page*12 - 9 matches 509 for w = 3. Example: page 2 reads Mirror(15).
                            RecNo3.Text = Str(Val(Mirror(Val(PageBox.Text) * 12 - 9) - 1))
                        End If

                        ' TTPass(3) holds the wrapped text. PassName(3) above keeps the raw name
                        ' with its carets.
                        TTPass(3) = Text0

                        ItemDesc03.Visible = True
                        ItemDesc03.BackColor = Color.White
                        CheckBox3.Visible = True

                        ItemDesc03.Rtf = Header
                        FullText3.Text = ReadFile
                        Update03.Visible = True

                        FullText3.BackColor = Color.White
                        ItemDesc03.Text = HeaderText

                        If PhotosOff.Checked = False Then
                            ' A mask whose first character is not a dash leaves the name ending in
                            ' "a.jpg".
                            If Mid(XImgAll(3), 1, 1) = "-" And XImgAll(3) <> Dash Then
                                u = Mid(Trim(XImgAll(3).Replace("-", "")), 1, 1)
                                ImgName = ImgName.Replace("a.jpg", u + ".jpg")
                            End If

                            ' An all-dash mask read from the record means no photos. Missing.jpg
                            ' replaces the name unless a URL exists.
                            If URL = Nothing And XImgAll(3) = "--------------------------" Then
                                ImgName = Path + "Missing.jpg"
                            End If

                            If URL = Nothing Then

                                PictureBox3.ImageLocation = ImgName

                                If WorkBox.Text <> "Catalog" Then
                                    SubPic03.Visible = True
                                    If LCase(PictureBox3.ImageLocation) = LCase(Path + "Missing.jpg") Then SubPic03.Visible = False
                                End If

                            End If

                            If URL <> Nothing Then
                                ' A URL replaces whatever name the checks above produced.
                                PictureBox3.ImageLocation = URL
                                SubPic03.Visible = False
                            End If
                        End If

                        If Cfg(13) = "1" Then
                            BookPhoto3.Text = ItemRecNo
                            BookPhoto3.Visible = True
                        End If

                        If XImgAll(3) <> Nothing Then PictureBox3.BackColor = Color.White
                        If XImgAll(3) <> Nothing Then

                            'https://stackoverflow.com/questions/9916090/how-can-i-tell-if-regular-expression-came-up-empty

                            If rgx.Matches(XImgAll(3)).Count < 25 Then
                                ' Two or more letters in the mask leave at most 24 dashes, which
                                ' shows Plus03.
                                Plus03.Visible = True
                            Else
                                Plus03.Visible = False
                            End If

                        End If

                        If Trim(ASIN(Val(ItemRecNo))) <> Nothing Then Chart03.Visible = True

                        If Len(XUPC(3)) < 11 Or Len(XUPC(3)) > 14 Then XUPC(3) = Nothing

                        If XUPC(3) <> Nothing Then
                            UPC03.Visible = True
                            UPC203.Visible = True
                            EBAY03.Visible = True
                            Mercari03.Visible = True
                            gg03.Visible = True
                        End If

                        If WorkBox.Text <> "Catalog" Then
                            ' FullText3 is rebuilt from ReadFile and Text2, replacing the
                            ' catalog-only text set earlier in this block.
                            FullText3.Text = ReadFile + Text2 + CR + CR
                            ToolTip1.SetToolTip(PictureBox3, Text2)
                            TTPass(3) = Text0 + Text2
                        End If

                        If Magic.Checked Then FullText3.Text = Text1 + FullText3.Text
                        If PhotoStatus = 0 And URL = Nothing Then PictureBox3.ImageLocation = Path + "nophoto.jpg"
                        If Plus03.Visible = False Then
                            ' Example: with Plus03 hidden and Chart03 shown, Chart03 sits at
                            ' Plus03.Top and UPC03 20 pixels below it.
                            Chart03.Top = Plus03.Top
                        Else
                            Chart03.Top = Plus03.Top + 20
                        End If

                        If Chart03.Visible = False Then
                            UPC03.Top = Chart03.Top
                        Else
                            UPC03.Top = Chart03.Top + 20
                        End If

                        UPC203.Top = UPC03.Top + 20
                        EBAY03.Top = UPC203.Top + 20
                        Mercari03.Top = EBAY03.Top + 20
                        gg03.Top = Mercari03.Top + 20

                    End If
                    ' Slot 4, with the same steps as slot 1.
                    If w = 4 Then

                        RecNo4.Text = ItemRecNo

                        If WorkBox.Text = "Catalog" Then
                            ' An empty record number pads to six zeros, and only Collection
                            ' entries carrying that serial light the icons.
                            SerialNo = Microsoft.VisualBasic.Right("000000" + Trim(ItemRecNo), 6)
                            OwnIt04.Visible = False
                            SpareIt04.Visible = False
                            WantIt04.Visible = False
                            CVNo = 0
                            Do
                                CVNo += 1
                                If Mid(Collection(CVNo), 11, 6) = SerialNo Then
                                    If Mid(Collection(CVNo), 1, 2) = "01" Then OwnIt04.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "02" Then SpareIt04.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "03" Then WantIt04.Visible = True
                                    ' Several entries with the same serial can light several icons
                                    ' at once, for example one owned and one wanted.
                                    If Mid(Collection(CVNo), 1, 2) = "04" Then WantIt04.Visible = True
                                End If
                            Loop Until Collection(CVNo) = Nothing
                        End If

                        If OwnIt04.Visible = True Then
                            OwnIt04.Image = OwnImage.Image
                        Else
                            OwnIt04.Image = HoleImage.Image
                            OwnIt04.Visible = True
                        End If

                        If WantIt04.Visible = True Then
                            WantIt04.Image = WantImage.Image
                        Else
                            WantIt04.Image = HoleImage.Image
                            WantIt04.Visible = True
                        End If

                        If SpareIt04.Visible = True Then
                            SpareIt04.Image = SpareImage.Image
                        Else
                            SpareIt04.Image = HoleImage.Image
                            SpareIt04.Visible = True
                        End If

                        PassName(4) = ItemName

                        If WorkBox.Text <> "Catalog" Then
                            ' page*12 - 8 matches 509 for w = 4.
                            RecNo4.Text = Str(Val(Mirror(Val(PageBox.Text) * 12 - 8) - 1))
                        End If

                        TTPass(4) = Text0

                        ItemDesc04.Visible = True
                        ItemDesc04.BackColor = Color.White
                        CheckBox4.Visible = True

                        ' Header is the same RTF string the other slots receive for their own
                        ' items, rebuilt for each item above.
                        ItemDesc04.Rtf = Header
                        FullText4.Text = ReadFile
                        Update04.Visible = True

                        FullText4.BackColor = Color.White
                        ItemDesc04.Text = HeaderText

                        If PhotosOff.Checked = False Then
                            ' In local mode the letters come from the files found, so a mask
                            ' starting with a dash means there is no file for photo 'a'.
                            If Mid(XImgAll(4), 1, 1) = "-" And XImgAll(4) <> Dash Then
                                u = Mid(Trim(XImgAll(4).Replace("-", "")), 1, 1)
                                ImgName = ImgName.Replace("a.jpg", u + ".jpg")
                            End If

                            If URL = Nothing And XImgAll(4) = "--------------------------" Then
                                ImgName = Path + "Missing.jpg"
                            End If

                            If URL = Nothing Then

                                PictureBox4.ImageLocation = ImgName

                                If WorkBox.Text <> "Catalog" Then
                                    SubPic04.Visible = True
                                    ' In Catalog mode SubPic04 is not touched here and keeps its
                                    ' previous visibility.
                                    If LCase(PictureBox4.ImageLocation) = LCase(Path + "Missing.jpg") Then SubPic04.Visible = False
                                End If

                            End If

                            If URL <> Nothing Then
                                PictureBox4.ImageLocation = URL
                                SubPic04.Visible = False
                            End If
                        End If

                        If Cfg(13) = "1" Then
                            BookPhoto4.Text = ItemRecNo
                            BookPhoto4.Visible = True
                        End If

                        If XImgAll(4) <> Nothing Then PictureBox4.BackColor = Color.White
                        If XImgAll(4) <> Nothing Then

                            'https://stackoverflow.com/questions/9916090/how-can-i-tell-if-regular-expression-came-up-empty

                            If rgx.Matches(XImgAll(4)).Count < 25 Then
                                Plus04.Visible = True
                            Else
                                Plus04.Visible = False
                            End If

                        End If

                        ' Trim makes an ASIN of only spaces count as empty, so Chart04 is not
                        ' shown for it.
                        If Trim(ASIN(Val(ItemRecNo))) <> Nothing Then Chart04.Visible = True

                        If Len(XUPC(4)) < 11 Or Len(XUPC(4)) > 14 Then XUPC(4) = Nothing

                        If XUPC(4) <> Nothing Then
                            UPC04.Visible = True
                            UPC204.Visible = True
                            EBAY04.Visible = True
                            Mercari04.Visible = True
                            gg04.Visible = True
                        End If

                        If WorkBox.Text <> "Catalog" Then
                            ' From slot 4 on, the tooltip is set before FullText, the reverse of
                            ' slots 1 to 3. Neither step reads the other, so the order has no
                            ' effect.
                            ToolTip1.SetToolTip(PictureBox4, Text2)
                            FullText4.Text = ReadFile + Text2 + CR + CR
                            TTPass(4) = Text0 + Text2
                        End If

                        If Magic.Checked Then FullText4.Text = Text1 + FullText4.Text
                        ' This check runs after any URL has been set, but it applies only when URL
                        ' is Nothing, so a URL photo stays.
                        If PhotoStatus = 0 And URL = Nothing Then PictureBox4.ImageLocation = Path + "nophoto.jpg"
                        If Plus04.Visible = False Then
                            Chart04.Top = Plus04.Top
                        Else
                            Chart04.Top = Plus04.Top + 20
                        End If

                        ' UPC04 follows Chart04 by 20 pixels only when Chart04 is visible.
                        If Chart04.Visible = False Then
                            UPC04.Top = Chart04.Top
                        Else
                            UPC04.Top = Chart04.Top + 20
                        End If

                        UPC204.Top = UPC04.Top + 20
                        EBAY04.Top = UPC204.Top + 20
                        Mercari04.Top = EBAY04.Top + 20
                        gg04.Top = Mercari04.Top + 20

                    End If
                    ' Slot 5, with the same steps as slot 1.
                    If w = 5 Then

                        RecNo5.Text = ItemRecNo

                        If WorkBox.Text = "Catalog" Then
                            ' The padding trims the record number first, so surrounding spaces do
                            ' not shift the six-character serial.
                            SerialNo = Microsoft.VisualBasic.Right("000000" + Trim(ItemRecNo), 6)
                            OwnIt05.Visible = False
                            SpareIt05.Visible = False
                            WantIt05.Visible = False
                            CVNo = 0
                            Do
                                CVNo += 1
                                If Mid(Collection(CVNo), 11, 6) = SerialNo Then
                                    If Mid(Collection(CVNo), 1, 2) = "01" Then OwnIt05.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "02" Then SpareIt05.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "03" Then WantIt05.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "04" Then WantIt05.Visible = True
                                End If
                            Loop Until Collection(CVNo) = Nothing
                        End If

                        ' Outside Catalog mode the flag tested here is the Visible state left from
                        ' before this refresh.
                        If OwnIt05.Visible = True Then
                            OwnIt05.Image = OwnImage.Image
                        Else
                            OwnIt05.Image = HoleImage.Image
                            OwnIt05.Visible = True
                        End If

                        If WantIt05.Visible = True Then
                            WantIt05.Image = WantImage.Image
                        Else
                            WantIt05.Image = HoleImage.Image
                            WantIt05.Visible = True
                        End If

                        If SpareIt05.Visible = True Then
                            SpareIt05.Image = SpareImage.Image
                        Else
                            SpareIt05.Image = HoleImage.Image
                            SpareIt05.Visible = True
                        End If

                        PassName(5) = ItemName

                        If WorkBox.Text <> "Catalog" Then
                            ' page*12 - 7 matches 509 for w = 5.
                            RecNo5.Text = Str(Val(Mirror(Val(PageBox.Text) * 12 - 7) - 1))
                        End If

                        TTPass(5) = Text0

                        ItemDesc05.Visible = True
                        ItemDesc05.BackColor = Color.White
                        CheckBox5.Visible = True

                        ' ItemDesc05 receives the RTF header, with the name in bold and the prices
                        ' at 7 point.
                        ItemDesc05.Rtf = Header
                        FullText5.Text = ReadFile
                        Update05.Visible = True

                        FullText5.BackColor = Color.White
                        ItemDesc05.Text = HeaderText

                        If PhotosOff.Checked = False Then
                            ' Example: mask "-b" followed by 24 dashes gives u = "b", so the photo
                            ' name ends in "b.jpg".
                            If Mid(XImgAll(5), 1, 1) = "-" And XImgAll(5) <> Dash Then
                                u = Mid(Trim(XImgAll(5).Replace("-", "")), 1, 1)
                                ImgName = ImgName.Replace("a.jpg", u + ".jpg")
                            End If

                            If URL = Nothing And XImgAll(5) = "--------------------------" Then
                                ImgName = Path + "Missing.jpg"
                            End If

                            If URL = Nothing Then

                                PictureBox5.ImageLocation = ImgName

                                If WorkBox.Text <> "Catalog" Then
                                    SubPic05.Visible = True
                                    ' Only a photo name equal to Path plus Missing.jpg hides
                                    ' SubPic05. An unreachable file of any other name still shows
                                    ' it.
                                    If LCase(PictureBox5.ImageLocation) = LCase(Path + "Missing.jpg") Then SubPic05.Visible = False
                                End If

                            End If

                            If URL <> Nothing Then
                                PictureBox5.ImageLocation = URL
                                SubPic05.Visible = False
                            End If
                        End If

                        If Cfg(13) = "1" Then
                            ' Cfg is form-level state, and only the exact text "1" at index 13
                            ' shows the record number.
                            BookPhoto5.Text = ItemRecNo
                            BookPhoto5.Visible = True
                        End If

                        If XImgAll(5) <> Nothing Then PictureBox5.BackColor = Color.White
                        If XImgAll(5) <> Nothing Then

                            'https://stackoverflow.com/questions/9916090/how-can-i-tell-if-regular-expression-came-up-empty

                            If rgx.Matches(XImgAll(5)).Count < 25 Then
                                Plus05.Visible = True
                            Else
                                Plus05.Visible = False
                            End If

                        End If

                        If Trim(ASIN(Val(ItemRecNo))) <> Nothing Then Chart05.Visible = True

                        ' The length bounds are inclusive: 11 and 14 characters pass, while 10 and
                        ' 15 are cleared.
                        If Len(XUPC(5)) < 11 Or Len(XUPC(5)) > 14 Then XUPC(5) = Nothing

                        If XUPC(5) <> Nothing Then
                            UPC05.Visible = True
                            UPC205.Visible = True
                            EBAY05.Visible = True
                            Mercari05.Visible = True
                            gg05.Visible = True
                        End If

                        If WorkBox.Text <> "Catalog" Then
                            ToolTip1.SetToolTip(PictureBox5, Text2)
                            FullText5.Text = ReadFile + Text2 + CR + CR
                            TTPass(5) = Text0 + Text2
                        End If

                        ' Magic adds Text1 in front after the collection-mode text is set, so the
                        ' category lines lead in both modes.
                        If Magic.Checked Then FullText5.Text = Text1 + FullText5.Text
                        If PhotoStatus = 0 And URL = Nothing Then PictureBox5.ImageLocation = Path + "nophoto.jpg"
                        If Plus05.Visible = False Then
                            Chart05.Top = Plus05.Top
                        Else
                            Chart05.Top = Plus05.Top + 20
                        End If

                        If Chart05.Visible = False Then
                            UPC05.Top = Chart05.Top
                        Else
                            UPC05.Top = Chart05.Top + 20
                        End If

                        UPC205.Top = UPC05.Top + 20
                        EBAY05.Top = UPC205.Top + 20
                        Mercari05.Top = EBAY05.Top + 20
                        gg05.Top = Mercari05.Top + 20

                    End If
                    ' Slot 6, with the same steps as slot 1.
                    If w = 6 Then

                        RecNo6.Text = ItemRecNo

                        If WorkBox.Text = "Catalog" Then
                            ' SerialNo for slot 6 is derived from this item's own record number,
                            ' read from field 23.
                            SerialNo = Microsoft.VisualBasic.Right("000000" + Trim(ItemRecNo), 6)
                            OwnIt06.Visible = False
                            SpareIt06.Visible = False
                            WantIt06.Visible = False
                            CVNo = 0
                            Do
                                CVNo += 1
                                If Mid(Collection(CVNo), 11, 6) = SerialNo Then
                                    If Mid(Collection(CVNo), 1, 2) = "01" Then OwnIt06.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "02" Then SpareIt06.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "03" Then WantIt06.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "04" Then WantIt06.Visible = True
                                End If
                            Loop Until Collection(CVNo) = Nothing
                        End If

                        If OwnIt06.Visible = True Then
                            OwnIt06.Image = OwnImage.Image
                        Else
                            ' HoleImage marks an icon whose state is not set. The icon is still
                            ' shown so that it can be clicked in place.
                            OwnIt06.Image = HoleImage.Image
                            OwnIt06.Visible = True
                        End If

                        If WantIt06.Visible = True Then
                            WantIt06.Image = WantImage.Image
                        Else
                            WantIt06.Image = HoleImage.Image
                            WantIt06.Visible = True
                        End If

                        If SpareIt06.Visible = True Then
                            SpareIt06.Image = SpareImage.Image
                        Else
                            SpareIt06.Image = HoleImage.Image
                            SpareIt06.Visible = True
                        End If

                        PassName(6) = ItemName

                        If WorkBox.Text <> "Catalog" Then
                            ' page*12 - 6 matches 509 for w = 6.
                            RecNo6.Text = Str(Val(Mirror(Val(PageBox.Text) * 12 - 6) - 1))
                        End If

                        TTPass(6) = Text0

                        ItemDesc06.Visible = True
                        ItemDesc06.BackColor = Color.White
                        CheckBox6.Visible = True

                        ' Setting ReadFile here gives the catalog-only text. Collection mode
                        ' extends it below.
                        ItemDesc06.Rtf = Header
                        FullText6.Text = ReadFile
                        Update06.Visible = True

                        FullText6.BackColor = Color.White
                        ItemDesc06.Text = HeaderText

                        If PhotosOff.Checked = False Then
                            If Mid(XImgAll(6), 1, 1) = "-" And XImgAll(6) <> Dash Then
                                u = Mid(Trim(XImgAll(6).Replace("-", "")), 1, 1)
                                ImgName = ImgName.Replace("a.jpg", u + ".jpg")
                            End If

                            ' This test uses the mask as it stands after the local scan, so a
                            ' local all-dash mask is already Nothing and cannot match.
                            If URL = Nothing And XImgAll(6) = "--------------------------" Then
                                ImgName = Path + "Missing.jpg"
                            End If

                            If URL = Nothing Then

                                PictureBox6.ImageLocation = ImgName

                                If WorkBox.Text <> "Catalog" Then
                                    SubPic06.Visible = True
                                    If LCase(PictureBox6.ImageLocation) = LCase(Path + "Missing.jpg") Then SubPic06.Visible = False
                                End If

                            End If

                            If URL <> Nothing Then
                                ' SubPic06 is hidden for URL photos in every mode.
                                PictureBox6.ImageLocation = URL
                                SubPic06.Visible = False
                            End If
                        End If

                        If Cfg(13) = "1" Then
                            BookPhoto6.Text = ItemRecNo
                            BookPhoto6.Visible = True
                        End If

                        If XImgAll(6) <> Nothing Then PictureBox6.BackColor = Color.White
                        If XImgAll(6) <> Nothing Then

                            'https://stackoverflow.com/questions/9916090/how-can-i-tell-if-regular-expression-came-up-empty

                            If rgx.Matches(XImgAll(6)).Count < 25 Then
                                ' A Nothing mask skips this block, so Plus06 keeps its previous
                                ' visibility.
                                Plus06.Visible = True
                            Else
                                Plus06.Visible = False
                            End If

                        End If

                        ' Chart06 is only ever made visible here, never hidden.
                        If Trim(ASIN(Val(ItemRecNo))) <> Nothing Then Chart06.Visible = True

                        If Len(XUPC(6)) < 11 Or Len(XUPC(6)) > 14 Then XUPC(6) = Nothing

                        If XUPC(6) <> Nothing Then
                            UPC06.Visible = True
                            UPC206.Visible = True
                            EBAY06.Visible = True
                            Mercari06.Visible = True
                            gg06.Visible = True
                        End If

                        If WorkBox.Text <> "Catalog" Then
                            ToolTip1.SetToolTip(PictureBox6, Text2)
                            ' The two CR values follow Text2, which itself ends without one.
                            FullText6.Text = ReadFile + Text2 + CR + CR
                            TTPass(6) = Text0 + Text2
                        End If

                        If Magic.Checked Then FullText6.Text = Text1 + FullText6.Text
                        If PhotoStatus = 0 And URL = Nothing Then PictureBox6.ImageLocation = Path + "nophoto.jpg"
                        If Plus06.Visible = False Then
                            Chart06.Top = Plus06.Top
                        Else
                            Chart06.Top = Plus06.Top + 20
                        End If

                        If Chart06.Visible = False Then
                            UPC06.Top = Chart06.Top
                        Else
                            UPC06.Top = Chart06.Top + 20
                        End If

                        UPC206.Top = UPC06.Top + 20
                        EBAY06.Top = UPC206.Top + 20
                        Mercari06.Top = EBAY06.Top + 20
                        gg06.Top = Mercari06.Top + 20

                    End If
                    ' Slot 7, with the same steps as slot 1.
                    If w = 7 Then

                        ' RecNo7 shows the record number exactly as read, including any spaces.
                        RecNo7.Text = ItemRecNo

                        If WorkBox.Text = "Catalog" Then
                            SerialNo = Microsoft.VisualBasic.Right("000000" + Trim(ItemRecNo), 6)
                            OwnIt07.Visible = False
                            SpareIt07.Visible = False
                            WantIt07.Visible = False
                            CVNo = 0
                            Do
                                CVNo += 1
                                If Mid(Collection(CVNo), 11, 6) = SerialNo Then
                                    ' Status 01 lights OwnIt07. Entries with other serials are
                                    ' ignored whatever their status.
                                    If Mid(Collection(CVNo), 1, 2) = "01" Then OwnIt07.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "02" Then SpareIt07.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "03" Then WantIt07.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "04" Then WantIt07.Visible = True
                                End If
                            Loop Until Collection(CVNo) = Nothing
                        End If

                        If OwnIt07.Visible = True Then
                            OwnIt07.Image = OwnImage.Image
                        Else
                            OwnIt07.Image = HoleImage.Image
                            OwnIt07.Visible = True
                        End If

                        If WantIt07.Visible = True Then
                            WantIt07.Image = WantImage.Image
                        Else
                            WantIt07.Image = HoleImage.Image
                            WantIt07.Visible = True
                        End If

                        If SpareIt07.Visible = True Then
                            SpareIt07.Image = SpareImage.Image
                        Else
                            SpareIt07.Image = HoleImage.Image
                            SpareIt07.Visible = True
                        End If

                        PassName(7) = ItemName

                        If WorkBox.Text <> "Catalog" Then
                            ' page*12 - 5 matches 509 for w = 7.
                            RecNo7.Text = Str(Val(Mirror(Val(PageBox.Text) * 12 - 5) - 1))
                        End If

                        TTPass(7) = Text0

                        ItemDesc07.Visible = True
                        ItemDesc07.BackColor = Color.White
                        CheckBox7.Visible = True

                        ' Each slot's box receives its own item's header, because Header is
                        ' rebuilt for every item above.
                        ItemDesc07.Rtf = Header
                        FullText7.Text = ReadFile
                        Update07.Visible = True

                        FullText7.BackColor = Color.White
                        ItemDesc07.Text = HeaderText

                        If PhotosOff.Checked = False Then
                            If Mid(XImgAll(7), 1, 1) = "-" And XImgAll(7) <> Dash Then
                                u = Mid(Trim(XImgAll(7).Replace("-", "")), 1, 1)
                                ImgName = ImgName.Replace("a.jpg", u + ".jpg")
                            End If

                            If URL = Nothing And XImgAll(7) = "--------------------------" Then
                                ImgName = Path + "Missing.jpg"
                            End If

                            If URL = Nothing Then

                                ' ImgName may be the web or local photo, nophoto.jpg or
                                ' Missing.jpg, decided by the steps above.
                                PictureBox7.ImageLocation = ImgName

                                If WorkBox.Text <> "Catalog" Then
                                    SubPic07.Visible = True
                                    If LCase(PictureBox7.ImageLocation) = LCase(Path + "Missing.jpg") Then SubPic07.Visible = False
                                End If

                            End If

                            If URL <> Nothing Then
                                PictureBox7.ImageLocation = URL
                                SubPic07.Visible = False
                            End If
                        End If

                        If Cfg(13) = "1" Then
                            BookPhoto7.Text = ItemRecNo
                            BookPhoto7.Visible = True
                        End If

                        ' An item with a mask gets a white photo background. One without keeps the
                        ' previous colour.
                        If XImgAll(7) <> Nothing Then PictureBox7.BackColor = Color.White

                        If XImgAll(7) <> Nothing Then

                            'https://stackoverflow.com/questions/9916090/how-can-i-tell-if-regular-expression-came-up-empty

                            If rgx.Matches(XImgAll(7)).Count < 25 Then
                                Plus07.Visible = True
                            Else
                                Plus07.Visible = False
                            End If

                        End If

                        ' The ASIN index is Val of the record number, so "0012" reads index 12.
                        If Trim(ASIN(Val(ItemRecNo))) <> Nothing Then Chart07.Visible = True

                        If Len(XUPC(7)) < 11 Or Len(XUPC(7)) > 14 Then XUPC(7) = Nothing

                        If XUPC(7) <> Nothing Then
                            UPC07.Visible = True
                            UPC207.Visible = True
                            EBAY07.Visible = True
                            Mercari07.Visible = True
                            gg07.Visible = True
                        End If

                        If WorkBox.Text <> "Catalog" Then
                            ToolTip1.SetToolTip(PictureBox7, Text2)
                            ' ReadFile holds the unwrapped description, so only the Text2 part of
                            ' FullText7 is wrapped.
                            FullText7.Text = ReadFile + Text2 + CR + CR
                            TTPass(7) = Text0 + Text2
                        End If

                        If Magic.Checked Then FullText7.Text = Text1 + FullText7.Text
                        If PhotoStatus = 0 And URL = Nothing Then PictureBox7.ImageLocation = Path + "nophoto.jpg"
                        If Plus07.Visible = False Then
                            ' Chart07 moves up to Plus07's position when Plus07 is hidden, closing
                            ' the gap.
                            Chart07.Top = Plus07.Top
                        Else
                            Chart07.Top = Plus07.Top + 20
                        End If

                        If Chart07.Visible = False Then
                            UPC07.Top = Chart07.Top
                        Else
                            UPC07.Top = Chart07.Top + 20
                        End If

                        UPC207.Top = UPC07.Top + 20
                        EBAY07.Top = UPC207.Top + 20
                        Mercari07.Top = EBAY07.Top + 20
                        gg07.Top = Mercari07.Top + 20

                    End If
                    ' Slot 8, with the same steps as slot 1.
                    If w = 8 Then

                        RecNo8.Text = ItemRecNo

                        If WorkBox.Text = "Catalog" Then
                            ' The serial is recomputed for this slot, replacing the value left by
                            ' slot 7.
                            SerialNo = Microsoft.VisualBasic.Right("000000" + Trim(ItemRecNo), 6)
                            OwnIt08.Visible = False
                            SpareIt08.Visible = False
                            WantIt08.Visible = False
                            CVNo = 0
                            Do
                                CVNo += 1
                                If Mid(Collection(CVNo), 11, 6) = SerialNo Then
                                    If Mid(Collection(CVNo), 1, 2) = "01" Then OwnIt08.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "02" Then SpareIt08.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "03" Then WantIt08.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "04" Then WantIt08.Visible = True
                                End If
                            Loop Until Collection(CVNo) = Nothing
                        End If

                        ' After this block OwnIt08 is visible, and its image alone shows the owned
                        ' state.
                        If OwnIt08.Visible = True Then
                            OwnIt08.Image = OwnImage.Image
                        Else
                            OwnIt08.Image = HoleImage.Image
                            OwnIt08.Visible = True
                        End If

                        If WantIt08.Visible = True Then
                            WantIt08.Image = WantImage.Image
                        Else
                            WantIt08.Image = HoleImage.Image
                            WantIt08.Visible = True
                        End If

                        If SpareIt08.Visible = True Then
                            SpareIt08.Image = SpareImage.Image
                        Else
                            SpareIt08.Image = HoleImage.Image
                            SpareIt08.Visible = True
                        End If

                        PassName(8) = ItemName

                        If WorkBox.Text <> "Catalog" Then
                            ' page*12 - 4 matches 509 for w = 8.
                            RecNo8.Text = Str(Val(Mirror(Val(PageBox.Text) * 12 - 4) - 1))
                        End If

                        TTPass(8) = Text0

                        ItemDesc08.Visible = True
                        ItemDesc08.BackColor = Color.White
                        CheckBox8.Visible = True

                        ' FullText8 starts from the catalog text and is extended below in
                        ' collection mode.
                        ItemDesc08.Rtf = Header
                        FullText8.Text = ReadFile
                        Update08.Visible = True

                        FullText8.BackColor = Color.White
                        ItemDesc08.Text = HeaderText

                        If PhotosOff.Checked = False Then
                            If Mid(XImgAll(8), 1, 1) = "-" And XImgAll(8) <> Dash Then
                                u = Mid(Trim(XImgAll(8).Replace("-", "")), 1, 1)
                                ImgName = ImgName.Replace("a.jpg", u + ".jpg")
                            End If

                            ' Missing.jpg is chosen only without a URL, because a URL wins further
                            ' down.
                            If URL = Nothing And XImgAll(8) = "--------------------------" Then
                                ImgName = Path + "Missing.jpg"
                            End If

                            If URL = Nothing Then

                                PictureBox8.ImageLocation = ImgName

                                If WorkBox.Text <> "Catalog" Then
                                    SubPic08.Visible = True
                                    If LCase(PictureBox8.ImageLocation) = LCase(Path + "Missing.jpg") Then SubPic08.Visible = False
                                End If

                            End If

                            If URL <> Nothing Then
                                PictureBox8.ImageLocation = URL
                                SubPic08.Visible = False
                            End If
                        End If

                        If Cfg(13) = "1" Then
                            ' The label text is overwritten only when Cfg(13) is "1". Otherwise it
                            ' keeps its previous text.
                            BookPhoto8.Text = ItemRecNo
                            BookPhoto8.Visible = True
                        End If

                        If XImgAll(8) <> Nothing Then PictureBox8.BackColor = Color.White
                        If XImgAll(8) <> Nothing Then

                            'https://stackoverflow.com/questions/9916090/how-can-i-tell-if-regular-expression-came-up-empty

                            If rgx.Matches(XImgAll(8)).Count < 25 Then
                                Plus08.Visible = True
                            Else
                                Plus08.Visible = False
                            End If

                        End If

                        ' ASIN is checked against the untrimmed record number through Val, so
                        ' spaces do not change the index.
                        If Trim(ASIN(Val(ItemRecNo))) <> Nothing Then Chart08.Visible = True
                        If Len(XUPC(8)) < 11 Or Len(XUPC(8)) > 14 Then XUPC(8) = Nothing

                        If XUPC(8) <> Nothing Then
                            UPC08.Visible = True
                            UPC208.Visible = True
                            EBAY08.Visible = True
                            Mercari08.Visible = True
                            gg08.Visible = True
                        End If

                        If WorkBox.Text <> "Catalog" Then
                            ToolTip1.SetToolTip(PictureBox8, Text2)
                            ' FullText8 ends with Text2 and two CR values. Magic may still add
                            ' Text1 in front below.
                            FullText8.Text = ReadFile + Text2 + CR + CR
                            TTPass(8) = Text0 + Text2
                        End If

                        If Magic.Checked Then FullText8.Text = Text1 + FullText8.Text
                        If PhotoStatus = 0 And URL = Nothing Then PictureBox8.ImageLocation = Path + "nophoto.jpg"
                        If Plus08.Visible = False Then
                            Chart08.Top = Plus08.Top
                        Else
                            Chart08.Top = Plus08.Top + 20
                        End If

                        If Chart08.Visible = False Then
                            UPC08.Top = Chart08.Top
                        Else
                            UPC08.Top = Chart08.Top + 20
                        End If

                        ' UPC208 is placed 20 pixels below UPC08, whether or not either button is
                        ' visible.
                        UPC208.Top = UPC08.Top + 20
                        EBAY08.Top = UPC208.Top + 20
                        Mercari08.Top = EBAY08.Top + 20
                        gg08.Top = Mercari08.Top + 20

                    End If
                    ' Slot 9, with the same steps as slot 1.
                    If w = 9 Then

                        RecNo9.Text = ItemRecNo

                        If WorkBox.Text = "Catalog" Then
                            ' An empty Collection entry ends the scan, so entries after a gap are
                            ' not checked.
                            SerialNo = Microsoft.VisualBasic.Right("000000" + Trim(ItemRecNo), 6)
                            OwnIt09.Visible = False
                            SpareIt09.Visible = False
                            WantIt09.Visible = False
                            CVNo = 0
                            Do
                                CVNo += 1
                                If Mid(Collection(CVNo), 11, 6) = SerialNo Then
                                    If Mid(Collection(CVNo), 1, 2) = "01" Then OwnIt09.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "02" Then SpareIt09.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "03" Then WantIt09.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "04" Then WantIt09.Visible = True
                                End If
                            Loop Until Collection(CVNo) = Nothing
                        End If

                        ' OwnIt09 shows OwnImage only when a matching entry with status 01 was
                        ' found, or, outside Catalog mode, when it was already visible.
                        If OwnIt09.Visible = True Then
                            OwnIt09.Image = OwnImage.Image
                        Else
                            OwnIt09.Image = HoleImage.Image
                            OwnIt09.Visible = True
                        End If

                        If WantIt09.Visible = True Then
                            WantIt09.Image = WantImage.Image
                        Else
                            WantIt09.Image = HoleImage.Image
                            WantIt09.Visible = True
                        End If

                        If SpareIt09.Visible = True Then
                            SpareIt09.Image = SpareImage.Image
                        Else
                            SpareIt09.Image = HoleImage.Image
                            SpareIt09.Visible = True
                        End If

                        PassName(9) = ItemName

                        If WorkBox.Text <> "Catalog" Then
                            ' page*12 - 3 matches 509 for w = 9.
                            RecNo9.Text = Str(Val(Mirror(Val(PageBox.Text) * 12 - 3) - 1))
                        End If

                        TTPass(9) = Text0

                        ItemDesc09.Visible = True
                        ItemDesc09.BackColor = Color.White
                        CheckBox9.Visible = True

                        ' ItemDesc09 receives the RTF header for this item.
                        ItemDesc09.Rtf = Header
                        FullText9.Text = ReadFile
                        Update09.Visible = True

                        FullText9.BackColor = Color.White
                        ItemDesc09.Text = HeaderText

                        If PhotosOff.Checked = False Then
                            ' A mask beginning with a letter keeps photo 'a'. A mask of all dashes
                            ' is handled by the next test.
                            If Mid(XImgAll(9), 1, 1) = "-" And XImgAll(9) <> Dash Then
                                u = Mid(Trim(XImgAll(9).Replace("-", "")), 1, 1)
                                ImgName = ImgName.Replace("a.jpg", u + ".jpg")
                            End If

                            If URL = Nothing And XImgAll(9) = "--------------------------" Then
                                ImgName = Path + "Missing.jpg"
                            End If

                            If URL = Nothing Then

                                PictureBox9.ImageLocation = ImgName

                                If WorkBox.Text <> "Catalog" Then
                                    SubPic09.Visible = True
                                    ' Only the Missing.jpg name hides SubPic09. nophoto.jpg, set
                                    ' later, does not affect it.
                                    If LCase(PictureBox9.ImageLocation) = LCase(Path + "Missing.jpg") Then SubPic09.Visible = False
                                End If

                            End If

                            If URL <> Nothing Then
                                PictureBox9.ImageLocation = URL
                                SubPic09.Visible = False
                            End If
                        End If

                        If Cfg(13) = "1" Then
                            BookPhoto9.Text = ItemRecNo
                            BookPhoto9.Visible = True
                        End If

                        If XImgAll(9) <> Nothing Then PictureBox9.BackColor = Color.White

                        If XImgAll(9) <> Nothing Then

                            'https://stackoverflow.com/questions/9916090/how-can-i-tell-if-regular-expression-came-up-empty

                            If rgx.Matches(XImgAll(9)).Count < 25 Then
                                ' Plus09 shows for any mask with at least two letters.
                                Plus09.Visible = True
                            Else
                                Plus09.Visible = False
                            End If

                        End If


                        ' Chart09 follows the ASIN entry for this record number.
                        If Trim(ASIN(Val(ItemRecNo))) <> Nothing Then Chart09.Visible = True
                        If Len(XUPC(9)) < 11 Or Len(XUPC(9)) > 14 Then XUPC(9) = Nothing

                        If XUPC(9) <> Nothing Then
                            UPC09.Visible = True
                            UPC209.Visible = True
                            EBAY09.Visible = True
                            Mercari09.Visible = True
                            gg09.Visible = True
                        End If

                        If WorkBox.Text <> "Catalog" Then
                            ToolTip1.SetToolTip(PictureBox9, Text2)
                            ' The collection text follows the description, separated by nothing
                            ' more than the CR values already at the end of ReadFile.
                            FullText9.Text = ReadFile + Text2 + CR + CR
                            TTPass(9) = Text0 + Text2
                        End If

                        If Magic.Checked Then FullText9.Text = Text1 + FullText9.Text
                        If PhotoStatus = 0 And URL = Nothing Then PictureBox9.ImageLocation = Path + "nophoto.jpg"
                        ' Hidden buttons still take their positions, so they line up when later
                        ' shown.
                        If Plus09.Visible = False Then
                            Chart09.Top = Plus09.Top
                        Else
                            Chart09.Top = Plus09.Top + 20
                        End If

                        If Chart09.Visible = False Then
                            UPC09.Top = Chart09.Top
                        Else
                            UPC09.Top = Chart09.Top + 20
                        End If

                        UPC209.Top = UPC09.Top + 20
                        EBAY09.Top = UPC209.Top + 20
                        Mercari09.Top = EBAY09.Top + 20
                        gg09.Top = Mercari09.Top + 20

                    End If
                    ' Slot 10, with the same steps as slot 1.
                    If w = 10 Then

                        RecNo10.Text = ItemRecNo

                        If WorkBox.Text = "Catalog" Then
                            ' Slot 10 repeats the serial padding for its own record number.
                            SerialNo = Microsoft.VisualBasic.Right("000000" + Trim(ItemRecNo), 6)
                            OwnIt10.Visible = False
                            SpareIt10.Visible = False
                            WantIt10.Visible = False
                            CVNo = 0
                            Do
                                CVNo += 1
                                If Mid(Collection(CVNo), 11, 6) = SerialNo Then
                                    If Mid(Collection(CVNo), 1, 2) = "01" Then OwnIt10.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "02" Then SpareIt10.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "03" Then WantIt10.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "04" Then WantIt10.Visible = True
                                End If
                            Loop Until Collection(CVNo) = Nothing
                        End If

                        ' OwnIt10 uses OwnImage when its flag is set, and HoleImage otherwise.
                        If OwnIt10.Visible = True Then
                            OwnIt10.Image = OwnImage.Image
                        Else
                            OwnIt10.Image = HoleImage.Image
                            OwnIt10.Visible = True
                        End If

                        If WantIt10.Visible = True Then
                            WantIt10.Image = WantImage.Image
                        Else
                            WantIt10.Image = HoleImage.Image
                            WantIt10.Visible = True
                        End If

                        If SpareIt10.Visible = True Then
                            SpareIt10.Image = SpareImage.Image
                        Else
                            SpareIt10.Image = HoleImage.Image
                            SpareIt10.Visible = True
                        End If

                        PassName(10) = ItemName

                        If WorkBox.Text <> "Catalog" Then
                            ' page*12 - 2 matches 509 for w = 10.
                            RecNo10.Text = Str(Val(Mirror(Val(PageBox.Text) * 12 - 2) - 1))
                        End If

                        TTPass(10) = Text0

                        ItemDesc10.Visible = True
                        ItemDesc10.BackColor = Color.White
                        CheckBox10.Visible = True

                        ' ItemDesc10 receives the RTF built for this item.
                        ItemDesc10.Rtf = Header
                        FullText10.Text = ReadFile
                        Update10.Visible = True

                        FullText10.BackColor = Color.White
                        ItemDesc10.Text = HeaderText

                        If PhotosOff.Checked = False Then
                            ' If the mask holds no letter at all, it equals Dash and the
                            ' first-letter swap is skipped.
                            If Mid(XImgAll(10), 1, 1) = "-" And XImgAll(10) <> Dash Then
                                u = Mid(Trim(XImgAll(10).Replace("-", "")), 1, 1)
                                ImgName = ImgName.Replace("a.jpg", u + ".jpg")
                            End If

                            If URL = Nothing And XImgAll(10) = "--------------------------" Then
                                ImgName = Path + "Missing.jpg"
                            End If

                            If URL = Nothing Then

                                PictureBox10.ImageLocation = ImgName

                                If WorkBox.Text <> "Catalog" Then
                                    SubPic10.Visible = True
                                    ' The comparison ignores case, matching Missing.jpg however
                                    ' Path is written.
                                    If LCase(PictureBox10.ImageLocation) = LCase(Path + "Missing.jpg") Then SubPic10.Visible = False
                                End If

                            End If

                            If URL <> Nothing Then
                                PictureBox10.ImageLocation = URL
                                SubPic10.Visible = False
                            End If
                        End If

                        If Cfg(13) = "1" Then
                            BookPhoto10.Text = ItemRecNo
                            BookPhoto10.Visible = True
                        End If

                        If XImgAll(10) <> Nothing Then PictureBox10.BackColor = Color.White

                        If XImgAll(10) <> Nothing Then

                            'https://stackoverflow.com/questions/9916090/how-can-i-tell-if-regular-expression-came-up-empty

                            If rgx.Matches(XImgAll(10)).Count < 25 Then
                                ' Example: "ab" followed by 24 dashes has 24 dashes, so Plus10 is
                                ' shown.
                                Plus10.Visible = True
                            Else
                                Plus10.Visible = False
                            End If

                        End If

                        ' Chart10 appears for a non-blank ASIN entry and is never hidden by this
                        ' method.
                        If Trim(ASIN(Val(ItemRecNo))) <> Nothing Then Chart10.Visible = True
                        If Len(XUPC(10)) < 11 Or Len(XUPC(10)) > 14 Then XUPC(10) = Nothing

                        If XUPC(10) <> Nothing Then
                            UPC10.Visible = True
                            UPC210.Visible = True
                            EBAY10.Visible = True
                            Mercari10.Visible = True
                            gg10.Visible = True
                        End If

                        If WorkBox.Text <> "Catalog" Then
                            ToolTip1.SetToolTip(PictureBox10, Text2)
                            ' FullText10 gets the description and purchase details, ending with
                            ' two CR values.
                            FullText10.Text = ReadFile + Text2 + CR + CR
                            TTPass(10) = Text0 + Text2
                        End If

                        If Magic.Checked Then FullText10.Text = Text1 + FullText10.Text
                        If PhotoStatus = 0 And URL = Nothing Then PictureBox10.ImageLocation = Path + "nophoto.jpg"
                        If Plus10.Visible = False Then
                            ' Chart10 takes Plus10's place when Plus10 is hidden.
                            Chart10.Top = Plus10.Top
                        Else
                            Chart10.Top = Plus10.Top + 20
                        End If

                        If Chart10.Visible = False Then
                            UPC10.Top = Chart10.Top
                        Else
                            UPC10.Top = Chart10.Top + 20
                        End If

                        UPC210.Top = UPC10.Top + 20
                        EBAY10.Top = UPC210.Top + 20
                        Mercari10.Top = EBAY10.Top + 20
                        gg10.Top = Mercari10.Top + 20

                    End If
                    ' Slot 11, with the same steps as slot 1.
                    If w = 11 Then

                        RecNo11.Text = ItemRecNo

                        If WorkBox.Text = "Catalog" Then
                            ' The slot 11 serial is compared with characters 11 to 16 of each
                            ' Collection entry.
                            SerialNo = Microsoft.VisualBasic.Right("000000" + Trim(ItemRecNo), 6)
                            OwnIt11.Visible = False
                            SpareIt11.Visible = False
                            WantIt11.Visible = False
                            CVNo = 0
                            Do
                                CVNo += 1
                                If Mid(Collection(CVNo), 11, 6) = SerialNo Then
                                    If Mid(Collection(CVNo), 1, 2) = "01" Then OwnIt11.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "02" Then SpareIt11.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "03" Then WantIt11.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "04" Then WantIt11.Visible = True
                                End If
                            Loop Until Collection(CVNo) = Nothing
                        End If

                        ' In Catalog mode OwnIt11's flag was just set from the Collection scan
                        ' above.
                        If OwnIt11.Visible = True Then
                            OwnIt11.Image = OwnImage.Image
                        Else
                            OwnIt11.Image = HoleImage.Image
                            OwnIt11.Visible = True
                        End If

                        If WantIt11.Visible = True Then
                            WantIt11.Image = WantImage.Image
                        Else
                            WantIt11.Image = HoleImage.Image
                            WantIt11.Visible = True
                        End If

                        If SpareIt11.Visible = True Then
                            SpareIt11.Image = SpareImage.Image
                        Else
                            SpareIt11.Image = HoleImage.Image
                            SpareIt11.Visible = True
                        End If

                        PassName(11) = ItemName

                        If WorkBox.Text <> "Catalog" Then
                            ' page*12 - 1 matches 509 for w = 11.
                            RecNo11.Text = Str(Val(Mirror(Val(PageBox.Text) * 12 - 1) - 1))
                        End If

                        TTPass(11) = Text0

                        ItemDesc11.Visible = True
                        ItemDesc11.BackColor = Color.White
                        CheckBox11.Visible = True

                        ' ItemDesc11 receives this item's RTF header.
                        ItemDesc11.Rtf = Header
                        FullText11.Text = ReadFile
                        Update11.Visible = True

                        FullText11.BackColor = Color.White
                        ItemDesc11.Text = HeaderText

                        If PhotosOff.Checked = False Then
                            ' XImgAll(11) is read, matching w = 11 in this block.
                            If Mid(XImgAll(11), 1, 1) = "-" And XImgAll(11) <> Dash Then
                                u = Mid(Trim(XImgAll(11).Replace("-", "")), 1, 1)
                                ImgName = ImgName.Replace("a.jpg", u + ".jpg")
                            End If

                            If URL = Nothing And XImgAll(11) = "--------------------------" Then
                                ImgName = Path + "Missing.jpg"
                            End If

                            If URL = Nothing Then

                                PictureBox11.ImageLocation = ImgName

                                If WorkBox.Text <> "Catalog" Then
                                    SubPic11.Visible = True
                                    ' In collection mode a Missing.jpg photo hides SubPic11.
                                    If LCase(PictureBox11.ImageLocation) = LCase(Path + "Missing.jpg") Then SubPic11.Visible = False
                                End If

                            End If

                            If URL <> Nothing Then
                                PictureBox11.ImageLocation = URL
                                SubPic11.Visible = False
                            End If
                        End If

                        If Cfg(13) = "1" Then
                            BookPhoto11.Text = ItemRecNo
                            BookPhoto11.Visible = True
                        End If

                        If XImgAll(11) <> Nothing Then PictureBox11.BackColor = Color.White

                        If XImgAll(11) <> Nothing Then

                            'https://stackoverflow.com/questions/9916090/how-can-i-tell-if-regular-expression-came-up-empty

                            If rgx.Matches(XImgAll(11)).Count < 25 Then
                                ' Plus11 appears only when the mask holds two or more letters.
                                Plus11.Visible = True
                            Else
                                Plus11.Visible = False
                            End If

                        End If

                        ' Chart11 depends only on the ASIN entry for this record.
                        If Trim(ASIN(Val(ItemRecNo))) <> Nothing Then Chart11.Visible = True
                        If Len(XUPC(11)) < 11 Or Len(XUPC(11)) > 14 Then XUPC(11) = Nothing

                        If XUPC(11) <> Nothing Then
                            UPC11.Visible = True
                            UPC211.Visible = True
                            EBAY11.Visible = True
                            Mercari11.Visible = True
                            gg11.Visible = True
                        End If

                        If WorkBox.Text <> "Catalog" Then
                            ToolTip1.SetToolTip(PictureBox11, Text2)
                            ' FullText11 in collection mode adds the purchase details after the
                            ' description.
                            FullText11.Text = ReadFile + Text2 + CR + CR
                            TTPass(11) = Text0 + Text2
                        End If

                        If Magic.Checked Then FullText11.Text = Text1 + FullText11.Text
                        If PhotoStatus = 0 And URL = Nothing Then PictureBox11.ImageLocation = Path + "nophoto.jpg"
                        If Plus11.Visible = False Then
                            Chart11.Top = Plus11.Top
                        Else
                            ' Chart11 sits 20 pixels below a visible Plus11.
                            Chart11.Top = Plus11.Top + 20
                        End If

                        If Chart11.Visible = False Then
                            UPC11.Top = Chart11.Top
                        Else
                            UPC11.Top = Chart11.Top + 20
                        End If

                        UPC211.Top = UPC11.Top + 20
                        EBAY11.Top = UPC211.Top + 20
                        Mercari11.Top = EBAY11.Top + 20
                        gg11.Top = Mercari11.Top + 20

                    End If
                    ' Slot 12, the page's last position, with the same steps as slot 1.
                    If w = 12 Then
                        ' Slot 12 is the last one the loop can reach, because x is then a multiple
                        ' of 12.
                        RecNo12.Text = ItemRecNo

                        If WorkBox.Text = "Catalog" Then
                            ' The serial for the page's last item is padded like the others.
                            SerialNo = Microsoft.VisualBasic.Right("000000" + Trim(ItemRecNo), 6)
                            OwnIt12.Visible = False
                            SpareIt12.Visible = False
                            WantIt12.Visible = False
                            CVNo = 0
                            Do
                                CVNo += 1
                                If Mid(Collection(CVNo), 11, 6) = SerialNo Then
                                    If Mid(Collection(CVNo), 1, 2) = "01" Then OwnIt12.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "02" Then SpareIt12.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "03" Then WantIt12.Visible = True
                                    If Mid(Collection(CVNo), 1, 2) = "04" Then WantIt12.Visible = True
                                End If
                            Loop Until Collection(CVNo) = Nothing
                        End If

                        ' OwnIt12 is shown whichever image it gets.
                        If OwnIt12.Visible = True Then
                            OwnIt12.Image = OwnImage.Image
                        Else
                            OwnIt12.Image = HoleImage.Image
                            OwnIt12.Visible = True
                        End If

                        If WantIt12.Visible = True Then
                            WantIt12.Image = WantImage.Image
                        Else
                            WantIt12.Image = HoleImage.Image
                            WantIt12.Visible = True
                        End If

                        If SpareIt12.Visible = True Then
                            SpareIt12.Image = SpareImage.Image
                        Else
                            SpareIt12.Image = HoleImage.Image
                            SpareIt12.Visible = True
                        End If

                        PassName(12) = ItemName

                        If WorkBox.Text <> "Catalog" Then
                            ' page*12 - 0 is the last position on the page. Example: page 2 reads
                            ' Mirror(24).
                            RecNo12.Text = Str(Val(Mirror(Val(PageBox.Text) * 12 - 0) - 1))
                        End If

                        TTPass(12) = Text0

                        ItemDesc12.Visible = True
                        ItemDesc12.BackColor = Color.White
                        CheckBox12.Visible = True

                        ' ItemDesc12 receives the RTF header of the page's last item.
                        ItemDesc12.Rtf = Header
                        FullText12.Text = ReadFile
                        Update12.Visible = True

                        FullText12.BackColor = Color.White
                        ItemDesc12.Text = HeaderText

                        If PhotosOff.Checked = False Then
                            ' Only a mask starting with a dash and holding at least one letter
                            ' changes the photo name.
                            If Mid(XImgAll(12), 1, 1) = "-" And XImgAll(12) <> Dash Then
                                u = Mid(Trim(XImgAll(12).Replace("-", "")), 1, 1)
                                ImgName = ImgName.Replace("a.jpg", u + ".jpg")
                            End If

                            If URL = Nothing And XImgAll(12) = "--------------------------" Then
                                ImgName = Path + "Missing.jpg"
                            End If

                            If URL = Nothing Then

                                PictureBox12.ImageLocation = ImgName

                                If WorkBox.Text <> "Catalog" Then
                                    SubPic12.Visible = True
                                    ' SubPic12 hides only for Missing.jpg and only in collection
                                    ' mode.
                                    If LCase(PictureBox12.ImageLocation) = LCase(Path + "Missing.jpg") Then SubPic12.Visible = False
                                End If

                            End If

                            If URL <> Nothing Then
                                PictureBox12.ImageLocation = URL
                                SubPic12.Visible = False
                            End If
                        End If

                        If Cfg(13) = "1" Then
                            BookPhoto12.Text = ItemRecNo
                            BookPhoto12.Visible = True
                        End If

                        If XImgAll(12) <> Nothing Then PictureBox12.BackColor = Color.White

                        If XImgAll(12) <> Nothing Then

                            'https://stackoverflow.com/questions/9916090/how-can-i-tell-if-regular-expression-came-up-empty

                            If rgx.Matches(XImgAll(12)).Count < 25 Then
                                ' Plus12 follows the same dash count as the other slots.
                                Plus12.Visible = True
                            Else
                                Plus12.Visible = False
                            End If

                        End If

                        ' Chart12 is shown for a non-blank ASIN entry.
                        If Trim(ASIN(Val(ItemRecNo))) <> Nothing Then Chart12.Visible = True
                        If Len(XUPC(12)) < 11 Or Len(XUPC(12)) > 14 Then XUPC(12) = Nothing

                        If XUPC(12) <> Nothing Then
                            UPC12.Visible = True
                            UPC212.Visible = True
                            EBAY12.Visible = True
                            Mercari12.Visible = True
                            gg12.Visible = True
                        End If

                        If WorkBox.Text <> "Catalog" Then
                            ToolTip1.SetToolTip(PictureBox12, Text2)
                            ' FullText12 gets the purchase details and two CR values after the
                            ' description.
                            FullText12.Text = ReadFile + Text2 + CR + CR
                            TTPass(12) = Text0 + Text2
                        End If

                        If Magic.Checked Then FullText12.Text = Text1 + FullText12.Text
                        If PhotoStatus = 0 And URL = Nothing Then PictureBox12.ImageLocation = Path + "nophoto.jpg"
                        If Plus12.Visible = False Then
                            ' Chart12 moves up when Plus12 is hidden.
                            Chart12.Top = Plus12.Top
                        Else
                            Chart12.Top = Plus12.Top + 20
                        End If

                        If Chart12.Visible = False Then
                            UPC12.Top = Chart12.Top
                        Else
                            UPC12.Top = Chart12.Top + 20
                        End If

                        ' The buttons below UPC12 follow in fixed 20-pixel steps.
                        UPC212.Top = UPC12.Top + 20
                        EBAY12.Top = UPC212.Top + 20
                        Mercari12.Top = EBAY12.Top + 20
                        gg12.Top = Mercari12.Top + 20

                    End If

                    ' Lets the form paint each item as it is filled and runs queued input events.
                    ' Any handler that runs here sees the page only partly built.
                    System.Windows.Forms.Application.DoEvents()

                End If

            Loop Until Work(x) = Nothing Or x / 12 = Int(x / 12)

            ' The previous-page button appears only past page 1.
            If Val(PageBox.Text) > 1 Then
                ' The previous-page button depends only on the page number, not on how many slots
                ' were filled.
                MinusOne.Visible = True
            Else
                MinusOne.Visible = False
            End If

            ' PageMax sets the limit for the next-page button.
            If Val(PageBox.Text) < PageMax Then
                ' A page at or above PageMax hides the next-page button. Example: PageMax 5 shows
                ' it on pages 1 to 4 only.
                PlusOne.Visible = True
            Else
                PlusOne.Visible = False
            End If

            ' CheckAll is reset to 0 on every refresh that reaches this point.
            CheckAll = 0

            ' The action text follows the mode.
            If WorkBox.Text = "Catalog" Then
                ' The action text is set on every refresh, whatever the number of filled slots.
                ActionBox.Text = "Add to Collection"
            Else
                ActionBox.Text = "Edit Items"
            End If


        End If

        ' This raises CheckedChanged again with Checked False, which skips the body, so Fresh acts
        ' as a one-shot trigger.
        Fresh.Checked = False

Skip:


    End Sub


End Class
