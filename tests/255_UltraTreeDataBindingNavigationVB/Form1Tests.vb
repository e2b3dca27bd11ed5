' Tests the form's two trees in two ways. Some tests use tables built here inside the form's own
' data set and bind the trees themselves. Others show the form so that Load binds everything from
' the data file. DataOf puts the tables into the data set through reflection. The Load tests then
' change the trees' active nodes and read the text boxes that follow the current passenger.
Imports System.Reflection
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_DataBinding_Navigation_VB
Imports Xunit

' The form's Load reads Flights.mdb's tables from the data file that App.config's FlightsDataFile
' names (Mono has no OleDb). The other tests put tables of the same shape and the same relations
' into the form's data set and bind the trees as Load does, so the trees' ColumnSetGenerated and
' InitializeDataNode handlers run on them.
Public Class Form1Tests

    Private Shared Function DataOf(form As Form1) As DataSet
        ' The private mvarDataSet field is read so the tables are added to the form's own data set
        ' object.
        Dim data = DirectCast(GetType(Form1).GetField("mvarDataSet", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), DataSet)
        Dim ports = data.Tables.Add("SpacePorts")
        ports.Columns.Add("SpacePort_ID", GetType(Integer))
        ports.Columns.Add("Name", GetType(String))
        ports.Rows.Add(1, "Moon Base")
        ports.Rows.Add(2, "Mars Port")
        Dim flights = data.Tables.Add("Flights")
        flights.Columns.Add("Flight_ID", GetType(Integer))
        flights.Columns.Add("Departure_City", GetType(Integer))
        flights.Columns.Add("Arrival_City", GetType(Integer))
        flights.Rows.Add(100, 1, 2)
        flights.Rows.Add(101, 2, 1)
        ' Flight 102 departs from port 9, which is not in SpacePorts, so no port's node lists it.
        flights.Rows.Add(102, 9, 1)
        Dim passengers = data.Tables.Add("Passengers")
        passengers.Columns.Add("Flight_ID", GetType(Integer))
        passengers.Columns.Add("First_Name", GetType(String))
        passengers.Columns.Add("Last_Name", GetType(String))
        passengers.Rows.Add(100, "Ann", "Lee")
        passengers.Rows.Add(100, "Bob", "Ray")
        ' The last argument False creates no constraints, so the orphan row 102 is accepted
        ' instead of throwing.
        data.Relations.Add("Flights", ports.Columns("SpacePort_ID"), flights.Columns("Departure_City"), False)
        ' Flight 100 gets two passengers; flights 101 and 102 have none.
        data.Relations.Add("Passengers", flights.Columns("Flight_ID"), passengers.Columns("Flight_ID"), False)
        Return data
    End Function

    <Fact>
    Public Sub FlightsTree_NamesPortsAndFlights_AndShowsArrivalsThroughTheSpacePortsList()
        Using form As New Form1()
            Dim data = DataOf(form)
            form.uddSpacePorts.SetDataBinding(data, "SpacePorts")
            ' Ports are the root nodes, and each port's flights come from its "Flights" relation.
            form.ultraTreeFlights.SetDataBinding(data, "SpacePorts")
            Dim ports = form.ultraTreeFlights.Nodes
            Assert.Equal(2, ports.Count)
            Assert.Equal("Name", ports.ColumnSetResolved.NodeTextColumn.Key)
            Dim flights = ports(0).Nodes
            ' Moon Base (ID 1) departs only flight 100, because 101 leaves Mars Port and 102
            ' leaves the unknown port 9.
            Assert.Equal(1, flights.Count)
            Assert.Equal("Arrival_City", flights.ColumnSetResolved.NodeTextColumn.Key)
            ' The arrival column holds an integer port ID, and this value list is the drop-down
            ' bound to SpacePorts just above, so the ID shows as a port name.
            Assert.Same(form.uddSpacePorts, flights.ColumnSetResolved.Columns("Arrival_City").ValueList)
            ' The Passengers relation has no column in the flights' column set, so passengers are
            ' not nested under flights in this tree.
            Assert.Null(flights.ColumnSetResolved.Columns("Passengers"))
        End Using
    End Sub

    <Fact>
    Public Sub PassengersTree_ShowsEachPassengerByFullName()
        Using form As New Form1()
            Dim data = DataOf(form)
            form.ultraTreePassengers.SetDataBinding(data.Tables("Passengers"), Nothing)
            Dim passengers = form.ultraTreePassengers.Nodes
            Assert.Equal(2, passengers.Count)
            ' "Full Name" is not a column of the table, so it exists only in the tree's column
            ' set, as a string built from First_Name and Last_Name.
            Assert.Equal("Full Name", passengers.ColumnSetResolved.NodeTextColumn.Key)
            Assert.Equal(GetType(String), passengers.ColumnSetResolved.Columns("Full Name").DataType)
            Assert.Equal("Ann Lee", passengers(0).Cells("Full Name").Value)
            Assert.Equal("Bob Ray", passengers(1).Cells("Full Name").Value)
        End Using
    End Sub

    <Fact>
    Public Sub Load_ShowsTheSpacePortsOfTheDataFile_AndTheCurrentPassenger()
        Dim form As New Form1()
        Try
            form.Show()
            ' Queued messages are processed after Show, before the trees are read.
            Application.DoEvents()
            Assert.Equal(5, form.ultraTreeFlights.Nodes.Count)
            Assert.Equal("Cape Canaveral", form.ultraTreeFlights.Nodes(0).Text)
            Assert.Equal("Bob", form.txtFirstName.Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingAFlight_ShowsItsPassengers_AndMovesTheCurrentPassenger()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            ' At start the first passenger node matches the "Bob" that the Load test finds in the
            ' first-name box.
            Assert.Equal("Bob Davis", form.ultraTreePassengers.Nodes(0).Text)
            ' Cape Canaveral's second flight (6).
            form.ultraTreeFlights.ActiveNode = form.ultraTreeFlights.Nodes(0).Nodes(1)
            ' Activating a flight refills the passengers tree with that flight's four passengers
            ' and makes the first of them current, whose ticket the text box then shows.
            Assert.Equal(4, form.ultraTreePassengers.Nodes.Count)
            Assert.Equal("Frank Harris", form.ultraTreePassengers.Nodes(0).Text)
            Assert.Equal("T1021", form.txtTicket.Text)
            ' A spaceport: its first flight's passengers (Orbital Station's flight 4).
            form.ultraTreeFlights.ActiveNode = form.ultraTreeFlights.Nodes(4)
            Assert.Equal("T1013", form.txtTicket.Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingAPassenger_ShowsThemInTheEditors()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            form.ultraTreePassengers.ActiveNode = form.ultraTreePassengers.Nodes(2)
            Assert.Equal("David", form.txtFirstName.Text)
            Assert.Equal("Baker", form.txtLastName.Text)
            Assert.Equal("T1003", form.txtTicket.Text)
        Finally
            form.Close()
        End Try
    End Sub

End Class
