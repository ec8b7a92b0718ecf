Imports Collector_Database

Public Class ListsTests
    Private Shared Function Records() As String()
        Return File.ReadAllLines(Folder & "Database.dat").Skip(1).ToArray()
    End Function

    Private Shared Sub Act(main As Form1, action As String, ParamArray ticks As CheckBox())
        ' Boxes are ticked before the action is chosen; FindIndex gives -1 when no action starts
        ' with the prefix, which leaves ActionBox with no selection when Button1 runs.
        For Each tick In ticks
            tick.Checked = True
        Next
        main.ActionBox.SelectedIndex = main.ActionBox.Items.Cast(Of String).ToList().FindIndex(Function(a) a.StartsWith(action))
        Click(main.Button1)
    End Sub

    Private Shared Sub SaveDetails(paid As String, notes As String)
        ' Each call fills Form2 for the item it is showing and saves it with Button1; Form2 then
        ' moves on to the next ticked item or, after the last one, gives way to Form1.
        Dim details = Screens.Form2
        details.ComboBox1.Text = "Unopened"
        details.ComboBox2.SelectedIndex = 1
        details.TextBox2.Text = paid
        details.RichTextBox1.Text = notes
        Click(details.Button1)
    End Sub

    <Fact>
    Public Sub AddedItemsTakeTheirPurchaseDetailsInForm2()
        Dim main = Start()
        Dim today = Date.Today.ToString("MMddyyyy")
        OnUi(Sub()
                 Browse(main, "Action Figures", "Acme Toys", "Series One")
                 ' Two ticked tiles give two items, each waiting for its purchase details in Form2
                 ' while Form1 stays hidden.
                 Act(main, "Add to Collection", main.CheckBox1, main.CheckBox2)
             End Sub)
        Assert.Equal("2 item(s) added to Collection", Messages.Last())
        Assert.True(OnUi(Function() Screens.Form2.Visible AndAlso Not main.Visible))
        OnUi(Sub()
                 SaveDetails("12.50", "boxed")
                 SaveDetails("3", "")
             End Sub)
        ' Records take today's date as MMddyyyy and the amount padded with zeros: "12.50" is
        ' stored as 000012.50 and "3" as 000003.00, with the notes between the bars.
        Assert.Equal({"01" & today & "000029A900012.50|boxed|", "01" & today & "000010A900003.00||"}, Records())
        Assert.True(OnUi(Function() main.Visible))
        Assert.Equal("2", File.ReadAllLines(Folder & "Generate.idx")(4))
        Assert.Contains(", ", File.ReadAllLines(Folder & "Generate.idx")(12))
    End Sub

    <Fact>
    Public Sub AnEditedItemMovesToSparesAndADeletedOneGoes()
        Dim main = Start("0001312010000001A000000.00||" & ChrW(200), "0103022024000029A900012.50|boxed|", "0103022024000010A900010.50|one|", "0103022024000006A900001.00||")
        ' The next item comes with its own list, amount and notes, and Undo brings them back.
        Dim second = OnUi(Function()
                              ' With two items ticked, Form2 first shows the first one, and MoveTo
                              ' index 2 and the saved details apply to it; Form2 then shows the
                              ' second item with its own empty MoveTo, 10.50 and notes.
                              main.WorkBox.Text = "Collection"
                              Browse(main, "Action Figures", "Acme Toys", "Series One")
                              Act(main, "Edit Items", main.CheckBox2, main.CheckBox3)
                              Screens.Form2.MoveTo.SelectedIndex = 2
                              SaveDetails("14", "moved")
                              Dim details = Screens.Form2
                              Dim shown = {details.MoveTo.Text, details.TextBox2.Text, details.RichTextBox1.Text}
                              ' Changing the amount and then pressing Button3 restores the item's
                              ' stored amount and notes.
                              details.TextBox2.Text = "0"
                              Click(details.Button3)
                              Return shown.Concat({details.TextBox2.Text, details.RichTextBox1.Text}).ToArray()
                          End Function)
        Assert.Equal({"", "10.50", "one", "10.50", "one"}, second)
        ' A six-digit whole amount is refused with a message and the item stays on Form2, so the
        ' next SaveDetails saves that same item.
        OnUi(Sub() SaveDetails("123456", "kept"))
        Assert.StartsWith("Unable to decipher the amount you paid", Messages.Last())
        OnUi(Sub() SaveDetails("10.50", "kept"))
        ' The first item now starts with 02 instead of 01 and carries 14.00 and its new notes; the
        ' second keeps its list and amount but takes the new notes, and the record left alone is
        ' unchanged.
        Assert.Equal({"0203022024000029A900014.00|moved|", "0103022024000010A900010.50|kept|", "0103022024000006A900001.00||"}, Records())
        OnUi(Sub()
                 main.WorkBox.Text = "Collection"
                 Browse(main, "Action Figures", "Acme Toys", "Series One")
                 ' The queued Yes answers the delete confirmation once the answering timer finds
                 ' the box.
                 Answers.Enqueue("Yes")
                 Act(main, "Delete Items", main.CheckBox2)
             End Sub)
        Assert.Contains(Messages, Function(m) m.StartsWith("You are about to permanently delete 1 items"))
        Assert.Equal({"0203022024000029A900014.00|moved|", "0103022024000006A900001.00||"}, Records())
        ' In Catalog mode, Delete Items is not among the actions.
        Assert.DoesNotContain("Delete Items", OnUi(Function()
                                                      main.WorkBox.Text = "Catalog"
                                                      Return main.ActionBox.Items.Cast(Of String).ToArray()
                                                  End Function))
    End Sub

    <Fact>
    Public Sub AnEvaluationCopyStopsAddingAtFiftyItems()
        ' The header plus fifty identical records reaches the unregistered limit, so adding one
        ' more is refused and the file keeps its fifty records.
        Dim full = {"0001312010000001A000000.00||" & ChrW(200)}.Concat(Enumerable.Range(1, 50).Select(Function(i) "0103022024000001A900001.00||")).ToArray()
        Dim main = Start(full)
        OnUi(Sub()
                 Browse(main, "Action Figures", "Acme Toys", "Series One")
                 Act(main, "Add to Spares", main.CheckBox3)
             End Sub)
        Assert.StartsWith("Sorry." & vbCr & "Unregistered databases may only store up to 50 items.", Messages.Last())
        Assert.Equal(50, Records().Length)
    End Sub

    <Fact>
    Public Sub TheChecklistListsTheChosenCategorysItems()
        Dim main = Start()
        OnUi(Sub()
                 ' Two No answers are queued for the message boxes that Generate Checklist raises
                 ' on the way.
                 Answers.Enqueue("No")
                 Answers.Enqueue("No")
                 Browse(main, "Vehicles")
                 Act(main, "Generate Checklist")
             End Sub)
        ' Report.html holds only the chosen category's items and Form3 shows it; closing Form3
        ' brings Form1 back.
        Dim checklist = File.ReadAllText(Folder & "Report.html")
        Assert.Contains("Star Cruiser", checklist)
        Assert.DoesNotContain("Captain Nova", checklist)
        Assert.True(OnUi(Function() Screens.Form3.Visible))
        OnUi(Sub() Screens.Form3.Close())
        Assert.True(OnUi(Function() main.Visible))
    End Sub

    <Fact>
    Public Sub AChecklistNeedsACategory()
        Dim main = Start()
        OnUi(Sub() Act(main, "Generate Checklist"))
        Assert.Equal("You must select a category of items for the checklist.", Messages.Last())
    End Sub

    <Fact>
    Public Sub ContributeUploadsItsPageFromTheSelectionAndShowsIt()
        Dim main = Start()
        Dim served = Folder & "ftp/Contribute.html"
        ' The served copy is deleted first, so the page read below can only come from this upload.
        File.Delete(served)
        OnUi(Sub()
                 main.eaddress = "sam@example.com"
                 Browse(main, "Vehicles", "Orbit Playthings", "Deluxe Vehicles")
                 Act(main, "Contribute Information", main.CheckBox1)
             End Sub)
        Dim page = File.ReadAllText(served)
        For Each expected In {"value=""Vehicles""", "value=""Orbit Playthings""", "value=""Deluxe Vehicles""", "value=""sam@example.com"""}
            Assert.Contains(expected, page)
        Next
        Assert.DoesNotContain("***", page)
        Assert.Equal("http://www.WelviLio.net/database/contribute/Contribute/Contribute.html", File.ReadAllLines(Folder & "Pass.txt")(0))
        OnUi(Sub() Screens.Form3.Close())
        Assert.True(OnUi(Function() main.Visible))
    End Sub

    <Fact>
    Public Sub WithNoActionTheSelectionIsCopied()
        Dim main = Start()
        Dim copied = OnUi(Function()
                              Browse(main, "Vehicles", "Orbit Playthings")
                              ' The empty entry of ActionBox means no action, so Button1 copies
                              ' the selection as text, starting with the category; OnUi runs on
                              ' the STA thread that Clipboard needs.
                              main.ActionBox.SelectedIndex = main.ActionBox.Items.IndexOf("")
                              Click(main.Button1)
                              Return Clipboard.GetText()
                          End Function)
        Assert.StartsWith("Vehicles", copied)
        Assert.Contains("Orbit Playthings", copied)
    End Sub
End Class
