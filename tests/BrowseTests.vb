Imports Collector_Database

Public Class BrowseTests
    <Fact>
    Public Sub AGroupPagesThroughItsTilesWithConvertedPrices()
        Dim main = Start()
        Dim firstPage = OnUi(Function()
                                 Browse(main, "Action Figures", "Acme Toys", "Series One")
                                 Return {main.PageBox.Items.Count.ToString(), main.XName(1), main.XName(12), main.HV(1), main.RecNo1.Text, main.PlusOne.Visible.ToString()}
                             End Function)
        Assert.Equal({"2", "Captain Nova^^^", "Meteor Mechanic", "$6.50 / $8.00 / $16.25 / $15.75", "29", "True"}, firstPage)
    End Sub
End Class
