Imports Collector_Database

Public Class ScreensTests
    <Fact>
    Public Sub ProgramOptionsSaveToConfigAndRefuseABadEmail()
        Dim main = Start()
        Dim options = OnUi(Function()
                               main.Button13.PerformClick()
                               Return Screens.Form9
                           End Function)
        Assert.True(OnUi(Function() options.Visible AndAlso Not main.Visible))
        OnUi(Sub()
                 options.TextBox2.Text = "not an address"
                 options.Button2.PerformClick()
             End Sub)
        Assert.Equal("Please enter a valid email address.", Messages.Last())
        Assert.Equal("-----", File.ReadAllLines(Folder & "Config.dat")(1))
        OnUi(Sub()
                 options.TextBox2.Text = "sam@example.com"
                 options.TextBox3.Text = "0.005"
                 options.Button2.PerformClick()
             End Sub)
        Assert.StartsWith("Please enter a valid exchange rate", Messages.Last())
        OnUi(Sub()
                 options.TextBox3.Text = "0.85"
                 options.ComboBox1.Text = "€"
                 options.CheckBox4.Checked = True
                 options.Button2.PerformClick()
             End Sub)
        Dim config = File.ReadAllLines(Folder & "Config.dat")
        Assert.Equal({"sam@example.com", "2", "0.85"}, config.Skip(1).Take(3))
        Assert.Equal("1", config(12))
        Assert.True(OnUi(Function() main.Visible))
    End Sub

    <Fact>
    Public Sub RegistrationRefusesAMadeUpCodeAndStaysAnEvaluationCopy()
        Dim main = Start()
        Dim screen = OnUi(Function()
                              main.Button14.PerformClick()
                              Return Screens.Registration
                          End Function)
        OnUi(Sub()
                 screen.RegTo.Text = "Sam Tester"
                 screen.RegCode.Text = "ZZZZZZZZZZZZ"
                 screen.SubKey.Text = "sam@example.com"
                 screen.Button13.PerformClick()
             End Sub)
        Assert.Equal("Registration code is invalid or expired. Please try again.", Messages.Last())
        Assert.Equal(0, main.RegStatus)
        Assert.Equal("[Evaluation Copy]", File.ReadAllLines(Folder & "Config.dat")(22))
        OnUi(Sub() screen.Button16.PerformClick())
        Assert.Contains("Pay Online", File.ReadAllText(Folder & "RegDatabase.html"))
        Assert.True(OnUi(Function() Screens.Form3.Visible))
        File.Delete(Folder & "RegDatabase.html")
    End Sub

    <Fact>
    Public Sub AHelpTopicWritesItsSectionIntoCenterHtml()
        Dim main = Start()
        OnUi(Sub()
                 main.Button15.PerformClick()
                 Screens.Help.Videos.Checked = False
                 Screens.Help.Button4.PerformClick()
             End Sub)
        Dim center = File.ReadAllText(Folder & "Center.html")
        Assert.Contains("Looking up an item", center)
        Assert.DoesNotContain("Viewing a whole category", center)
    End Sub

    <Fact>
    Public Sub CommunityLooksUpTheCategorysSitesAndClosingItReturnsToTheMainWindow()
        Dim main = Start()
        OnUi(Sub()
                 main.Button15.PerformClick()
                 Screens.Help.Close()
                 Browse(main, "Vehicles")
                 main.Button17.PerformClick()
             End Sub)
        Assert.EndsWith("q=Vehicles collecting sites", File.ReadAllLines(Folder & "Pass.txt")(0))
        OnUi(Sub() Screens.Form3.Close())
        Assert.True(OnUi(Function() main.Visible))
    End Sub

    <Fact>
    Public Sub AboutShowsTheCatalogCounts()
        Dim main = Start()
        Dim counts = OnUi(Function()
                              main.Button18.PerformClick()
                              Return {Screens.About.CountCats.Text, Screens.About.CountMfgs.Text, Screens.About.CountTotl.Text, Screens.About.RegName.Text}
                          End Function)
        Assert.Equal({"3", "4", "33", "[Evaluation Copy]"}, counts)
    End Sub

    <Fact>
    Public Sub TheBookViewWritesTheChosenCategorysItems()
        Dim main = Start()
        OnUi(Sub()
                 main.Book_Button.PerformClick()
                 Screens.Book.ComboCat.SelectedIndex = 1
             End Sub)
        Dim book = File.ReadAllText(Folder & "BookText.html")
        Assert.Contains("Star Cruiser", book)
        Assert.DoesNotContain("Captain Nova", book)
    End Sub

    <Fact>
    Public Sub BackupAndRestoreAreRefusedForAnEvaluationCopy()
        Dim main = Start()
        OnUi(Sub() main.Button25.PerformClick())
        Assert.StartsWith("Only Collectors with Registered Databases", Messages.Last())
        OnUi(Sub() main.Button4.PerformClick())
        Assert.Equal(2, Messages.Where(Function(m) m.StartsWith("Only Collectors with Registered Databases")).Count())
    End Sub
End Class
