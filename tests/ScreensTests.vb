Imports Collector_Database

''' <summary>
''' Each test opens a screen through a main-window button, then checks the messages raised and the
''' files written under Folder.
''' </summary>
Public Class ScreensTests
    <Fact>
    Public Sub ProgramOptionsSaveToConfigAndRefuseABadEmail()
        Dim main = Start()
        ' Screens.Form9 is the options screen that Button13 opens. Taking it inside the same UI
        ' call keeps the assertions on the instance that click showed.
        Dim options = OnUi(Function()
                               main.Button13.PerformClick()
                               Return Screens.Form9
                           End Function)
        ' Opening Options hides the main window, and saving shows it again.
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
        ' A rate of 0.005 is refused and 0.85 is accepted, so the check has a lower bound between
        ' those two values.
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
        ' A new data folder with a bad Sync ID saves nothing and leaves the data file in place; a
        ' good one moves it, and About opens on a folder that has no Generate.idx.
        Dim moved = Folder & "moved/"
        ' A fresh empty folder each run means a Database.dat left by an earlier run cannot make
        ' the later existence check pass.
        If Directory.Exists(moved) Then Directory.Delete(moved, True)
        Directory.CreateDirectory(moved)
        OnUi(Sub()
                 main.Button13.PerformClick()
                 ' TextBox1 takes the new data folder, given here without a trailing slash.
                 Screens.Form9.TextBox1.Text = Folder & "moved"
                 Screens.Form9.TextBox8.Text = "BAD"
                 Screens.Form9.Button2.PerformClick()
             End Sub)
        Assert.Equal("Invalid Sync ID. Changes have not been saved.", Messages.Last())
        ' With the bad ID refused, the data file must still be in the old folder.
        Assert.True(File.Exists(Folder & "Database.dat"))
        OnUi(Sub()
                 ' The ID from config entry 22, upper-cased, is accepted as the valid one.
                 Screens.Form9.TextBox8.Text = UCase(main.Cfg(22))
                 Screens.Form9.Button2.PerformClick()
                 ' About is closed before Button18 is clicked, so the visibility check reflects
                 ' that click alone.
                 Screens.About.Close()
                 main.Button18.PerformClick()
             End Sub)
        Assert.True(File.Exists(moved & "Database.dat"))
        Assert.True(OnUi(Function() Screens.About.Visible))
        Assert.DoesNotContain(Messages, Function(m) m.Contains("Generate.idx"))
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
        ' Button16 writes an order page to RegDatabase.html and shows it in Form3.
        OnUi(Sub() screen.Button16.PerformClick())
        Assert.Contains("Pay Online", File.ReadAllText(Folder & "RegDatabase.html"))
        Assert.True(OnUi(Function() Screens.Form3.Visible))
        ' The page is removed so that a later run checks a freshly written file.
        File.Delete(Folder & "RegDatabase.html")
    End Sub

    <Fact>
    Public Sub AHelpTopicWritesItsSectionIntoCenterHtml()
        Dim main = Start()
        OnUi(Sub()
                 main.Button15.PerformClick()
                 ' With Videos unchecked, Button4's topic is written as text into Center.html.
                 ' Only that topic's section goes in, so another topic's heading is absent.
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
                 ' Help is closed first so that Browse works on the main window alone.
                 Screens.Help.Close()
                 Browse(main, "Vehicles")
                 main.Button17.PerformClick()
             End Sub)
        ' Button17 writes a web query for the browsed category as the first line of Pass.txt, and
        ' Form3 opens on it.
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
        ' The three counts match the first three lines of Generate.idx that startup writes: 3
        ' categories, 4 manufacturers and 32 items.
        Assert.Equal({"3", "4", "32", "[Evaluation Copy]"}, counts)
    End Sub

    <Fact>
    Public Sub TheBookViewWritesTheChosenCategorysItemsAndLaysOutTheirPictures()
        Dim main = Start()
        Dim screen = OnUi(Function()
                              main.Book_Button.PerformClick()
                              Screens.Book.ComboCat.SelectedIndex = 1
                              Return Screens.Book
                          End Function)
        ' Choosing category 1 writes only that category's items into BookText.html.
        Dim book = File.ReadAllText(Folder & "BookText.html")
        Assert.Contains("Star Cruiser", book)
        Assert.DoesNotContain("Captain Nova", book)
        ' The image server can't be reached: every picture takes its placeholder. All 21 fit
        ' three rows of one page, and a resize lays them out in the same places.
        Dim placed = OnUi(Function()
                              screen.ComboCat.SelectedIndex = 0
                              Dim before = screen.PB(1).Left
                              screen.MakeScreen()
                              ' PB(21) is added to the form and sits below PB(1). PB(1) keeps its
                              ' Left through MakeScreen, and the next-page Button2 stays hidden
                              ' while there is one page.
                              Return {screen.Controls.Contains(screen.PB(21)), screen.PB(21).Top > screen.PB(1).Top, screen.PB(1).Left = before, screen.Button2.Visible}
                          End Function)
        Assert.Equal({True, True, True, False}, placed)
        ' Two to a row, six to a page: forward, back, then forward twice to a new third page.
        Dim third = OnUi(Function()
                             ' At width 500 two pictures fit a row. Switching category away and
                             ' back lays the pictures out again at that width.
                             screen.Width = 500
                             screen.ComboCat.SelectedIndex = 1
                             screen.ComboCat.SelectedIndex = 0
                             screen.Button2.PerformClick()
                             screen.Button1.PerformClick()
                             screen.Button2.PerformClick()
                             screen.Button2.PerformClick()
                             ' With six to a page, the pages start at 1, 7 and 13, so PageStart(3)
                             ' is 13. PB(13) takes the first slot at top 35, left 10. PB(7), the
                             ' first picture of page 2, had taken that same top.
                             Return {screen.PageStart(3), screen.PB(13).Top, screen.PB(13).Left, screen.PB(7).Top}
                         End Function)
        Assert.Equal({13, 35, 10, 35}, third)
    End Sub

    <Fact>
    Public Sub BackupAndRestoreAreRefusedForAnEvaluationCopy()
        Dim main = Start()
        OnUi(Sub() main.Button25.PerformClick())
        Assert.StartsWith("Only Collectors with Registered Databases", Messages.Last())
        OnUi(Sub() main.Button4.PerformClick())
        ' Each refusal adds its own message. A count of 2 shows that both Button25 and Button4
        ' refused.
        Assert.Equal(2, Messages.Where(Function(m) m.StartsWith("Only Collectors with Registered Databases")).Count())
    End Sub
End Class
