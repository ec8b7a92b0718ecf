Imports Collector_Database

Public Class SearchTests
    ''' <summary>
    ''' Field 1 of each non-empty entry in main.Items is the item name, trailing ^ marks included.
    ''' For example, "000010000200002|Captain Nova^^^|…" gives "Captain Nova^^^".
    ''' </summary>
    Private Shared Function Names(main As Form1) As String()
        Return main.Items.Where(Function(i) i IsNot Nothing).Select(Function(i) i.Split("|"c)(1)).ToArray()
    End Function

    <Fact>
    Public Sub ATextSearchFindsItsItemsAndSearchOffBringsTheCatalogBack()
        Dim main = Start()
        Dim found = OnUi(Function()
                             main.Button8.PerformClick()
                             main.Searchbox.Text = "queen"
                             main.SearchOn.PerformClick()
                             Return Names(main)
                         End Function)
        ' The lower-case "queen" matches "Nebula Queen" and "Queen Checklist Card", so matching
        ' ignores case.
        Assert.Equal({"Nebula Queen", "Queen Checklist Card"}, found)
        Assert.Equal("2 items found searching for ""queen""", Messages.Last())
        ' While a search is on, the Category list holds 2 entries.
        Assert.Equal(2, OnUi(Function() main.Category.Items.Count))
        ' A user reaches SearchOff and Button06 in the places of the buttons that open a search.
        Dim reached = OnUi(Function() {main.SearchOff, main.Button06}.Select(Function(b) main.Panel8.GetChildAtPoint(New Drawing.Point(b.Left + b.Width \ 2, b.Top + b.Height \ 2), GetChildAtPointSkip.Invisible)).ToArray())
        Assert.Equal(New Control() {main.SearchOff, main.Button06}, reached)
        Dim restored = OnUi(Function()
                                Click(reached(0))
                                Return Names(main)
                            End Function)
        ' Turning the search off brings back all 32 catalog items and resets the box text to
        ' "search".
        Assert.Equal(32, restored.Length)
        Assert.Equal("search", OnUi(Function() main.Searchbox.Text))
    End Sub

    <Fact>
    Public Sub ASearchThatFindsNothingRestoresTheCatalogAtOnce()
        Dim main = Start()
        Dim found = OnUi(Function()
                             main.Button8.PerformClick()
                             main.Searchbox.Text = "no such thing"
                             main.SearchOn.PerformClick()
                             Return Names(main)
                         End Function)
        Assert.Equal("0 items found searching for ""no such thing""", Messages.Last())
        ' A search with no hits still reports its count but keeps the full catalog of 32 items.
        Assert.Equal(32, found.Length)
    End Sub

    <Fact>
    Public Sub TheDateSearchFindsTheItemsAddedInTheRange()
        Dim main = Start()
        Dim found = OnUi(Function()
                             main.Button9.PerformClick()
                             main.NewStart.Value = New Date(2024, 1, 1)
                             main.NewEnd.Value = New Date(2024, 12, 31)
                             main.SearchOn.PerformClick()
                             Return Names(main)
                         End Function)
        ' The date search returns items in no fixed order, so both lists are sorted before
        ' comparing.
        Assert.Equal({"Moon Buggy^", "Desert Nomad", "Queen Checklist Card", "Star Cruiser"}.OrderBy(Function(n) n), found.OrderBy(Function(n) n))
        Assert.Equal("4 items found searching for ""Date Range Search""", Messages.Last())
    End Sub

    <Fact>
    Public Sub RecentPhotographyAndImageSearchesNeedNoTyping()
        Dim main = Start()
        Dim recent = OnUi(Function()
                              main.Button2.PerformClick()
                              ' RadioButton2 chooses the Recent Photography search that Button10
                              ' runs, with nothing typed.
                              main.RadioButton2.Checked = True
                              main.Button10.PerformClick()
                              Return Names(main)
                          End Function)
        Assert.Equal({"Captain Nova^^^", "Star Ranger^^"}, recent)
        Assert.Equal("2 items found searching for ""Recent Photography""", Messages.Last())
        Dim withImages = OnUi(Function()
                                  ' The search is turned off first, so the image search runs over
                                  ' the whole catalog.
                                  main.SearchOff.PerformClick()
                                  main.Button11.PerformClick()
                                  Return Names(main)
                              End Function)
        ' The expected count is the number of lines containing "---" in the source Master_Rec.idx,
        ' two folders above Folder.
        Assert.Equal(File.ReadAllLines(Folder & "../../data/Master_Rec.idx").Count(Function(l) l.Contains("---")), withImages.Length)
        Assert.Contains("searching for ""Items with Images""", Messages.Last())
    End Sub
End Class
