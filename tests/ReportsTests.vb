Imports Collector_Database

Public Class ReportsTests
    ''' <summary>A user's Database.dat: its header, then Collection (01) and Spares (02) records.</summary>
    Private Shared ReadOnly Lists As String() = {
        "0001312010000001A000000.00||" & ChrW(200),
        "0103022024000029A900012.50||boxed|",
        "0104152024000006B510500.00||",
        "0106012024000004C400003.00||",
        "0205052025000012A000001.00||"}

    Private Shared Function OpenReports(main As Form1) As Reports
        ' Button16 opens Reports, and choosing Collection in CollectionChoice2 makes CatSel list
        ' the categories of the Collection records.
        Return OnUi(Function()
                        main.Button16.PerformClick()
                        Screens.Reports.CollectionChoice2.Text = "Collection"
                        Return Screens.Reports
                    End Function)
    End Function

    <Fact>
    Public Sub ADefaultReportOfTheCollectionListsItsCategoriesItemsAndTotals()
        Dim main = Start(Lists)
        Dim screen = OpenReports(main)
        Assert.False(OnUi(Function() main.Visible))
        ' Only Action Figures and Vehicles are listed, in that order.
        Assert.Equal({"Action Figures", "Vehicles"}, OnUi(Function() screen.CatSel.Items.Cast(Of String).ToArray()))
        OnUi(Sub()
                 screen.Report_Style.Text = "Default"
                 screen.Which.Checked = True
                 ' The paid total adds up the three Collection amounts, 12.50 + 10500.00 + 3.00 =
                 ' 10515.50; the 1.00 of the Spares record is left out, and so is its item.
                 screen.Button2.PerformClick()
             End Sub)
        Dim report = File.ReadAllText(Folder & "Report.html")
        For Each expected In {"Captain Nova", "Asteroid Miner", "Sky Glider", "Sub-Total for <b><i>Action Figures", "Sub-Total for <b><i>Vehicles", "Total for Collection", "<u>Amount Paid</u>: $ 10515.50"}
            Assert.Contains(expected, report)
        Next
        Assert.DoesNotContain("Moon Buggy", report)
        Assert.True(OnUi(Function() Screens.Form3.Visible))
        ' A locale with a decimal comma gives the same total.
        File.Delete(Folder & "Report.html")
        OnUi(Sub()
                 Screens.Form3.Close()
                 ' CollectionChoice2 is cleared and then set again so the choice counts as a
                 ' change, made under de-DE, whose decimal comma must not alter the 10515.50
                 ' total; the thread's culture is restored within the same call on the UI thread.
                 screen.CollectionChoice2.SelectedIndex = -1
                 Dim culture = Threading.Thread.CurrentThread.CurrentCulture
                 Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                 screen.CollectionChoice2.Text = "Collection"
                 Click(screen.Button2)
                 Threading.Thread.CurrentThread.CurrentCulture = culture
             End Sub)
        Assert.Contains("<u>Amount Paid</u>: $ 10515.50", File.ReadAllText(Folder & "Report.html"))
    End Sub

    <Fact>
    Public Sub AReportNeedsACategoryChosen()
        Dim main = Start(Lists)
        Dim screen = OpenReports(main)
        OnUi(Sub()
                 ' With Which unchecked and no category chosen, Button2 refuses with a message and
                 ' writes no Report.html.
                 screen.Which.Checked = False
                 screen.Button2.PerformClick()
             End Sub)
        Assert.Contains("select a specific category", Messages.Last())
        Assert.False(File.Exists(Folder & "Report.html"))
    End Sub

    <Fact>
    Public Sub ACustomStyleIsSavedAndReadBack()
        Dim main = Start(Lists)
        Dim screen = OpenReports(main)
        OnUi(Sub()
                 screen.Report_Style.Text = "Custom"
                 screen.Report_Status.Text = "Saved"
                 ' Choosing Custom with Saved writes the colour to Report.dat as a quoted field
                 ' and to Report.css as #FFFF00, and writes a sample.html that links Report.css.
                 screen.Report_Color1.Text = "Yellow"
             End Sub)
        Assert.Contains(",""Yellow""", File.ReadAllLines(Folder & "Report.dat")(0))
        Assert.Contains("color: #FFFF00;", File.ReadAllText(Folder & "Report.css"))
        Assert.Contains("Report.css", File.ReadAllText(Folder & "sample.html"))
        OnUi(Sub()
                 ' Going to Default and back to Custom reads the saved colour and status back.
                 screen.Report_Style.Text = "Default"
                 screen.Report_Style.Text = "Custom"
             End Sub)
        Assert.Equal("Yellow", OnUi(Function() screen.Report_Color1.Text))
        Assert.Equal("Saved", OnUi(Function() screen.Report_Status.Text))
    End Sub

    <Fact>
    Public Sub TheCsvExportWritesALinePerRecordWithTheChosenColumns()
        Dim main = Start(Lists)
        Dim screen = OpenReports(main)
        Dim csv = Folder & "Collection.csv"
        OnUi(Sub()
                 ' The CSV path is typed into FolderChoiceTextBox, CheckBox21 adds a column, and
                 ' Button20 writes one line per record; the check looks for the line of the
                 ' 10500.00 item.
                 screen.FolderChoiceTextBox.Text = csv
                 screen.CheckBox21.Checked = True
                 screen.Button20.PerformClick()
             End Sub)
        Dim lines = File.ReadAllLines(csv)
        Assert.Contains(lines, Function(l) l.Contains("Asteroid Miner") AndAlso l.Contains("10500.00"))
        ' Closing Reports brings Form1 back.
        OnUi(Sub() screen.Close())
        Assert.True(OnUi(Function() main.Visible))
    End Sub
End Class
