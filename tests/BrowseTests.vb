Imports Collector_Database

Public Class BrowseTests
    ''' <summary>
    ''' XName is read from index 1 and empty slots are dropped, so the result's length is the number
    ''' of tiles filled on the page shown.
    ''' </summary>
    Private Shared Function Names(main As Form1) As String()
        Return main.XName.Skip(1).Where(Function(n) n IsNot Nothing).ToArray()
    End Function

    <Fact>
    Public Sub AGroupPagesThroughItsTilesWithConvertedPrices()
        Start()
        Dim config = File.ReadAllLines(Folder & "Config.dat")
        config(2) = "2"
        config(3) = "0.50"
        File.WriteAllLines(Folder & "Config.dat", config)
        Dim main = Launch()
        Dim firstPage = OnUi(Function()
                                 Browse(main, "Action Figures", "Acme Toys", "Series One")
                                 Return {main.PageBox.Items.Count.ToString(), main.HV(1), main.RecNo1.Text, main.PlusOne.Visible.ToString()}
                             End Function)
        ' The group spans two pages, the first tile's record number is 29, and PlusOne shows
        ' because a further page exists; HV(1) holds four prices in euros under the edited
        ' settings.
        Assert.Equal({"2", "€3.25 / €4.00 / €8.12 / €7.87", "29", "True"}, firstPage)
        Assert.Equal(12, OnUi(Function() Names(main)).Length)
        Dim secondPage = OnUi(Function()
                                  main.PlusOne.PerformClick()
                                  Return Names(main)
                              End Function)
        ' Twelve tiles fill the first page and the other two land on the second, so this group
        ' holds fourteen items.
        Assert.Equal({"Void Hunter", "Space Cadet"}, secondPage)
        Assert.Equal("2", OnUi(Function() main.PageBox.Text))
    End Sub

    <Fact>
    Public Sub ClickingACaptionLetsTheManufacturerLead()
        Dim main = Start()
        Dim swapped = OnUi(Function()
                               ' Clicking Label2 swaps the first two selectors, so the Category
                               ' box now lists manufacturers and Browse is given the manufacturer
                               ' name first.
                               Click(main.Label2)
                               Browse(main, "Acme Toys", "Action Figures", "Series One")
                               Return {main.Label1.Text, main.Label1.Left.ToString(), main.XName(1)}
                           End Function)
        Assert.Equal({"Manufacturer", "2", "Captain Nova^^^"}, swapped)
        ' Each hover's card still heads with the category.
        Dim headings = OnUi(Function()
                                ' Each of the three tiles is hovered twice, in turn, so a repeated
                                ' hover is checked too; each card's first line, up to the carriage
                                ' return, must still be the category.
                                For Each slot In {main.PictureBox1, main.PictureBox11, main.PictureBox12, main.PictureBox1, main.PictureBox11, main.PictureBox12}
                                    Raise(slot, "OnMouseHover")
                                Next
                                Return {main.RichTextBox1, main.RichTextBox11, main.RichTextBox12}.Select(Function(card) card.Text.Split(CChar(vbCr))(0)).ToArray()
                            End Function)
        Assert.Equal({"Action Figures", "Action Figures", "Action Figures"}, headings)
        Assert.Equal({"Category", "30"}, OnUi(Function()
                                                  ' Emptying WorkBox first makes setting it to Catalog
                                                  ' a real change even if it already reads Catalog,
                                                  ' which puts the Category caption back at Left 30.
                                                  main.WorkBox.Text = ""
                                                  main.WorkBox.Text = "Catalog"
                                                  Return {main.Label1.Text, main.Label1.Left.ToString()}
                                              End Function))
    End Sub

    <Fact>
    Public Sub HoveringATileShowsItsCard()
        Dim main = Start()
        Dim card = OnUi(Function()
                            Browse(main, "Action Figures", "Acme Toys", "Series One")
                            ' Hovering a picture shows its card, RichTextBox3, in place of
                            ' ItemDesc03; the card heads with the category and holds the tile's HN
                            ' name and a dollar price, and leaving the picture hides it again.
                            Raise(main.PictureBox3, "OnMouseHover")
                            Return main.RichTextBox3
                        End Function)
        Assert.True(OnUi(Function() card.Visible AndAlso Not main.ItemDesc03.Visible))
        Dim text = OnUi(Function() card.Text)
        Assert.StartsWith("Action Figures", text)
        Assert.Contains(main.HN(3), text)
        Assert.Contains("$", text)
        OnUi(Sub() Raise(main.PictureBox3, "OnMouseLeave"))
        Assert.False(OnUi(Function() card.Visible))
    End Sub

    <Fact>
    Public Sub ClickingATilePictureOpensThePhotoViewer()
        Dim main = Start()
        OnUi(Sub()
                 Browse(main, "Action Figures", "Acme Toys", "Series One")
                 ' Clicking a tile's picture writes Pass.txt for the photo viewer, then shows
                 ' Form4 and hides Form1; the checks below expect the record number 29, a fixed
                 ' second line, the category and a line starting with the item's name.
                 Click(main.PictureBox1)
             End Sub)
        Dim pass = File.ReadAllLines(Folder & "Pass.txt")
        Assert.Equal({"29", "ab" & New String("-"c, 24)}, pass.Skip(1).Take(2))
        Assert.Equal("Action Figures", pass(3))
        Assert.Contains(pass, Function(l) l.StartsWith("Captain Nova"))
        Assert.Equal(1, main.PassVar02)
        Assert.True(OnUi(Function() Screens.Form4.Visible AndAlso Not main.Visible))
        Assert.Contains("Captain Nova", OnUi(Function() Screens.Form4.RichTextBox1.Text))
        OnUi(Sub() Screens.Form4.Close())
        Assert.True(OnUi(Function() main.Visible))
    End Sub

    <Fact>
    Public Sub TheCategoryLockListsEveryItemOfTheCategory()
        Dim main = Start()
        Dim locked = OnUi(Function()
                              Browse(main, "Action Figures")
                              ' Lockon fills Work with all 21 items of the category, across its
                              ' manufacturers and groups, which at twelve tiles a page makes two
                              ' pages; the manufacturer box stays disabled until LockOff.
                              Click(main.Lockon)
                              Return main.Work.Count(Function(w) w IsNot Nothing)
                          End Function)
        Assert.Equal(21, locked)
        Assert.Equal(2, OnUi(Function() main.PageBox.Items.Count))
        Assert.True(OnUi(Function() main.LockOff.Visible AndAlso Not main.Manufacturer.Enabled))
        Dim unlocked = OnUi(Function()
                                ' LockOff enables and refills the manufacturer box, here with two
                                ' entries.
                                Click(main.LockOff)
                                Return main.Manufacturer.Items.Count
                            End Function)
        Assert.Equal(2, unlocked)
    End Sub

    <Fact>
    Public Sub TogglePhotosSwitchesToTextOnlyAndBack()
        Dim main = Start()
        Dim textOnly = OnUi(Function()
                                Browse(main, "Action Figures", "Acme Toys", "Series One")
                                ' Button12 toggles photos: the first press checks PhotosOff and
                                ' shows the text-only FullText1 in place of PictureBox1, and the
                                ' second press unchecks it.
                                main.Button12.PerformClick()
                                Return main.PhotosOff.Checked AndAlso main.FullText1.Visible AndAlso Not main.PictureBox1.Visible
                            End Function)
        Assert.True(textOnly)
        Assert.False(OnUi(Function()
                              main.Button12.PerformClick()
                              Return main.PhotosOff.Checked
                          End Function))
    End Sub

    <Fact>
    Public Sub EditModeColoursATickedTile()
        ' The database holds the header and one Collection record; with WorkBox on Collection the
        ' tiles show that list, and in Edit Items mode a ticked box turns green.
        Dim main = Start("0001312010000001A000000.00||" & ChrW(200), "0103022024000029A910500.00|boxed|")
        Dim colour = OnUi(Function()
                              main.WorkBox.Text = "Collection"
                              Browse(main, "Action Figures", "Acme Toys", "Series One")
                              main.ActionBox.Text = "Edit Items"
                              main.CheckBox1.Checked = True
                              Return main.CheckBox1.BackColor
                          End Function)
        Assert.Equal(Drawing.Color.Green, colour)
        ' TTPass(1) carries the seeded record's amount paid, shown as $10500.00.
        Assert.Contains("Paid: $10500.00", main.TTPass(1))
    End Sub
End Class
