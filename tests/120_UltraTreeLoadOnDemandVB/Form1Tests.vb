' Checks a tree that loads its levels on demand. Ports are added at load with no children, flights
' are added when a port is expanded, and passengers are added when a flight is expanded.
' Activating a node fills in the matching details group box. The last test calls the data class's
' lookup methods directly to see how they behave for unknown ids.
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_Load_On_Demand_VB
Imports Xunit

Public Class Form1Tests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_AddsOneCollapsedNodePerSpacePort()
        Using form As New Form1()
            form.Show()
            Dim tree = Find(Of UltraTree)(form, "UltraTree1")
            ' There is one root node per port, keyed by its id, and no child nodes exist until the
            ' port is expanded.
            Assert.Equal(3, tree.Nodes.Count)
            Assert.Equal("Canaveral Port", tree.Nodes(0).Text)
            Assert.Equal(1, CInt(tree.Nodes(0).DataKey))
            Assert.Equal(0, tree.Nodes(0).Nodes.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ExpandingAPort_LoadsItsFlights_ThenAFlightItsPassengers()
        Using form As New Form1()
            form.Show()
            Dim tree = Find(Of UltraTree)(form, "UltraTree1")
            Dim port = tree.Nodes(0)
            ' Setting Expanded is what triggers loading this port's flights into the tree.
            port.Expanded = True
            Assert.Equal(2, port.Nodes.Count)
            Assert.Equal("Flight :101 to Los Angeles", port.Nodes(0).Text)
            Dim flight = port.Nodes(0)
            flight.Expanded = True
            Assert.Equal(2, flight.Nodes.Count)
            Assert.Equal("Lovelace, Ada", flight.Nodes(0).Text)
            ' Expanding again adds nothing: the node already has its children.
            port.Expanded = False
            port.Expanded = True
            Assert.Equal(2, port.Nodes.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ActivatingAFlight_ShowsItsDetails()
        Using form As New Form1()
            form.Show()
            Dim tree = Find(Of UltraTree)(form, "UltraTree1")
            tree.Nodes(1).Expanded = True
            ' Making a flight node active shows the flight details and hides the passenger box.
            tree.ActiveNode = tree.Nodes(1).Nodes(0)
            Assert.True(Find(Of GroupBox)(form, "FlightInfoGroupBox").Visible)
            Assert.False(Find(Of GroupBox)(form, "PassengerInfoGroupBox").Visible)
            Assert.Equal("Los Angeles", Find(Of TextBox)(form, "DepartureCityTextBox").Text)
            Assert.Equal("Orlando", Find(Of TextBox)(form, "ArrivalCityTextBox").Text)
            Assert.Equal("Return shuttle", Find(Of TextBox)(form, "CommentTextBox").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ActivatingAPassenger_ShowsTheirSeat_AndAPortClearsTheDetails()
        Using form As New Form1()
            form.Show()
            Dim tree = Find(Of UltraTree)(form, "UltraTree1")
            Dim port = tree.Nodes(0)
            port.Expanded = True
            port.Nodes(1).Expanded = True
            tree.ActiveNode = port.Nodes(1).Nodes(0)
            Assert.True(Find(Of GroupBox)(form, "PassengerInfoGroupBox").Visible)
            Assert.Equal("Hopper", Find(Of TextBox)(form, "LastNameTextBox").Text)
            Assert.Equal("12", Find(Of TextBox)(form, "RowTextBox").Text)
            Assert.Equal("Economy", Find(Of TextBox)(form, "ClassTextBox").Text)
            ' Activating a port node clears the passenger text boxes.
            tree.ActiveNode = port
            Assert.Equal("", Find(Of TextBox)(form, "LastNameTextBox").Text)
        End Using
    End Sub

    <Fact>
    Public Sub FlightsData_FindsRowsByTheirIds_AndNothingForUnknownOnes()
        Dim data As New clsFlightsData("")
        ' Port 2 has one departing flight. Unknown ids give an empty list, Nothing or an empty
        ' string, with no exception.
        Assert.Single(data.GetFlightsFromDepartureSpacePortID(2))
        Assert.Empty(data.GetPassengersFromFlightID(999))
        Assert.Null(data.GetFlight(999))
        Assert.Equal(String.Empty, data.GetCityNameFromSpacePortID(42))
    End Sub

End Class
