Imports Infragistics.Win.UltraWinTree
Imports UltraTree_DataBinding_Navigation_VB
Imports Xunit

' A passenger edited in the text boxes shows the new name in the passengers tree once
' another passenger is picked; the form's InitializeDataNode handler builds the name again (Reinitialize).
Public Class PassengerNodeTests

    <Fact>
    Public Sub EditedLastName_ShowsInThePassengersNode_WhenAnotherPassengerIsPicked()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim tree = form.ultraTreePassengers
            Dim bob = tree.Nodes(0)
            Assert.Equal("Bob Davis", bob.Text)
            Dim count = tree.Nodes.Count
            Dim reinitialized As New List(Of UltraTreeNode)
            AddHandler tree.InitializeDataNode, Sub(s, e) If e.Reinitialize Then reinitialized.Add(e.Node)

            form.txtLastName.Focus()
            form.txtLastName.Text = "Smith"
            tree.Focus()
            Dim other = tree.Nodes(1)
            tree.ActiveNode = other
            Application.DoEvents()

            Assert.Equal("Bob Smith", bob.Text)
            Assert.Equal("Smith", bob.Cells("Last_Name").Value)
            Assert.Equal({bob}, reinitialized.ToArray())
            ' The other nodes and the active node stay.
            Assert.Same(bob, tree.Nodes(0))
            Assert.Equal(count, tree.Nodes.Count)
            Assert.Same(other, tree.ActiveNode)
            Assert.Equal(other.Cells("Last_Name").Value, form.txtLastName.Text)
        Finally
            form.Close()
        End Try
    End Sub

End Class
