Imports Collector_Database

Public Class StartupTests
    <Fact>
    Public Sub TheCategoryAndManufacturerLoadsFillAndCountTheNameLists()
        ' The folder path ends in "/" because the form joins file names onto Path by plain
        ' concatenation.
        Dim names = Path.Combine(Path.GetTempPath(), "cdb-names") & "/"
        Directory.CreateDirectory(names)
        File.WriteAllText(names & "Master_Cat.idx", "Figures" & vbLf & "Cards" & vbLf & "ZZ Version" & vbLf)
        File.WriteAllText(names & "Master_Mfg.idx", "Various" & vbLf & "Acme" & vbLf)
        ' The form is made on the program's UI thread, as every other: a form made first on a
        ' test's thread would leave the later pictures' loads without a thread to finish them.
        Dim main = OnUi(Function() New Form1 With {.Path = names})
        ' The two loads are called directly on a bare form, without the rest of startup.
        main.LoadCategoryNames()
        main.LoadManufacturerNames()
        ' Names fill from index 1 in file order, and the slot after the last name stays Nothing.
        Assert.Equal({"Figures", "Cards", "ZZ Version", Nothing}, main.CatNames.Skip(1).Take(4))
        Assert.Equal({"Various", "Acme", Nothing}, main.MfgNames.Skip(1).Take(3))
        ' Three category names give a count of 2, so "ZZ Version" is not counted. Likewise the
        ' catalog's four category names give the 3 in Generate.idx.
        Assert.Equal("2", main.GenAll(1))
        Assert.Equal("2", main.GenAll(2))
        ' Each of the two loads is counted once in ThreadCount.
        Assert.Equal(2, main.ThreadCount)
    End Sub

    <Fact>
    Public Sub StartupUnpacksTheCatalogAndCreatesANewUsersFiles()
        Dim main = Start()
        ' With the image server unreachable, startup reports it and leaves no Form6 visible.
        Assert.Contains(Messages, Function(m) m.Contains("unable to communicate with the database image server"))
        Assert.False(OnUi(Function() Application.OpenForms.OfType(Of Form6).Any(Function(f) f.Visible)))
        Dim config = File.ReadAllLines(Folder & "Config.dat")
        Assert.Equal(25, config.Length)
        Assert.Equal("[Evaluation Copy]", config(22))
        Assert.Equal("A1KXY7", config(21))
        Assert.Equal("00107", config(9))
        Assert.Equal("12/01/2026", config(7))
        Assert.Equal(0, main.RegStatus)
        Assert.Equal("Action Figures", main.CatNames(1))
        Assert.Equal("ZZ Version", main.CatNames(4))
        Assert.Equal("Acme Toys", main.MfgNames(2))
        Assert.Equal(32, main.MaxItems)
        Assert.StartsWith("000010000200002|Captain Nova^^^|", main.Items(1))
        Assert.Equal({"3", "4", "32"}, File.ReadAllLines(Folder & "Generate.idx").Take(3))
        ' WorkBox lists Catalog, a blank separator, and then the three lists written to
        ' Collection.dat.
        Assert.Equal({"Catalog", "", "Collection", "Spares", "Wanted"}, OnUi(Function() main.WorkBox.Items.Cast(Of String).ToArray()))
        Assert.Equal({"Collection", "Spares", "Wanted"}, File.ReadAllLines(Folder & "Collection.dat"))
        Assert.StartsWith("000131201000000", File.ReadAllLines(Folder & "Database.dat")(0))
        ' The catalog is read without leaving a copy of Master_Rec.idx in the data folder.
        Assert.False(File.Exists(Folder & "Master_Rec.idx"))
        ' The toolbar's ends, Options and About, lie inside the window, where a user can click them.
        For Each button In {main.Button13, main.Button18}
            ' Each button's screen rectangle, mapped back into the form, must lie inside the
            ' form's client area.
            Assert.True(OnUi(Function() main.ClientRectangle.Contains(main.RectangleToClient(button.RectangleToScreen(button.ClientRectangle)))), button.Name)
        Next
    End Sub
End Class
