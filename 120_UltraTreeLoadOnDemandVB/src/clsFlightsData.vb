''' <summary>
''' The shuttle flights the sample browses: space ports, the flights leaving each port and the
''' passengers of each flight, held in a data set built in memory (the data path is kept for
''' callers that name one; the sample passes an empty path).
''' </summary>
Public Class clsFlightsData

    Private ReadOnly dataPath As String
    Private ReadOnly data As New DataSet("Flights")

    Public Sub New(ByVal dataPath As String)
        Me.dataPath = dataPath

        Dim ports As DataTable = data.Tables.Add("SpacePorts")
        ports.Columns.Add("Spaceport_ID", GetType(Integer))
        ports.Columns.Add("Name", GetType(String))
        ports.Columns.Add("City", GetType(String))
        ports.Rows.Add(1, "Canaveral Port", "Orlando")
        ports.Rows.Add(2, "Mojave Port", "Los Angeles")
        ports.Rows.Add(3, "Baikonur Port", "Moscow")

        Dim flights As DataTable = data.Tables.Add("Flights")
        flights.Columns.Add("Flight_ID", GetType(Integer))
        flights.Columns.Add("Departure_City", GetType(Integer))
        flights.Columns.Add("Arrival_City", GetType(Integer))
        flights.Columns.Add("Departure_Date", GetType(DateTime))
        flights.Columns.Add("Arrival_Date", GetType(DateTime))
        flights.Columns.Add("Comments", GetType(String))
        flights.Rows.Add(101, 1, 2, New DateTime(2026, 3, 1, 8, 0, 0), New DateTime(2026, 3, 1, 11, 30, 0), "Morning shuttle")
        flights.Rows.Add(102, 1, 3, New DateTime(2026, 3, 2, 9, 0, 0), New DateTime(2026, 3, 2, 19, 0, 0), "Long haul")
        flights.Rows.Add(201, 2, 1, New DateTime(2026, 3, 3, 14, 0, 0), New DateTime(2026, 3, 3, 17, 30, 0), "Return shuttle")
        flights.Rows.Add(301, 3, 1, New DateTime(2026, 3, 4, 6, 0, 0), New DateTime(2026, 3, 4, 16, 0, 0), "")

        Dim passengers As DataTable = data.Tables.Add("Passengers")
        passengers.Columns.Add("Passenger_ID", GetType(Integer))
        passengers.Columns.Add("Flight_ID", GetType(Integer))
        passengers.Columns.Add("First_Name", GetType(String))
        passengers.Columns.Add("Last_Name", GetType(String))
        passengers.Columns.Add("Row", GetType(Integer))
        passengers.Columns.Add("Seat", GetType(String))
        passengers.Columns.Add("Window", GetType(Boolean))
        passengers.Columns.Add("Class", GetType(String))
        passengers.Columns.Add("Ticket", GetType(String))
        passengers.Rows.Add(1, 101, "Ada", "Lovelace", 3, "A", True, "First", "T-1001")
        passengers.Rows.Add(2, 101, "Charles", "Babbage", 3, "B", False, "First", "T-1002")
        passengers.Rows.Add(3, 102, "Grace", "Hopper", 12, "F", True, "Economy", "T-1003")
        passengers.Rows.Add(4, 201, "Alan", "Turing", 7, "C", False, "Business", "T-1004")
        passengers.Rows.Add(5, 301, "Katherine", "Johnson", 1, "A", True, "First", "T-1005")
    End Sub

    ''' <summary>All space ports.</summary>
    Public ReadOnly Property SpacePorts() As DataTable
        Get
            Return data.Tables("SpacePorts")
        End Get
    End Property

    ''' <summary>The flights leaving the space port (none: an empty array).</summary>
    Public Function GetFlightsFromDepartureSpacePortID(ByVal spacePortID As Integer) As DataRow()
        Return data.Tables("Flights").Select("Departure_City = " & spacePortID.ToString(Globalization.CultureInfo.InvariantCulture))
    End Function

    ''' <summary>The passengers of the flight (none: an empty array).</summary>
    Public Function GetPassengersFromFlightID(ByVal flightID As Integer) As DataRow()
        Return data.Tables("Passengers").Select("Flight_ID = " & flightID.ToString(Globalization.CultureInfo.InvariantCulture))
    End Function

    ''' <summary>The city of the space port (an empty string for an unknown port).</summary>
    Public Function GetCityNameFromSpacePortID(ByVal spacePortID As Integer) As String
        Dim rows As DataRow() = data.Tables("SpacePorts").Select("Spaceport_ID = " & spacePortID.ToString(Globalization.CultureInfo.InvariantCulture))
        Return If(rows.Length = 0, String.Empty, CStr(rows(0)("City")))
    End Function

    ''' <summary>The flight's row, or Nothing.</summary>
    Public Function GetFlight(ByVal flightID As Integer) As DataRow
        Dim rows As DataRow() = data.Tables("Flights").Select("Flight_ID = " & flightID.ToString(Globalization.CultureInfo.InvariantCulture))
        Return If(rows.Length = 0, Nothing, rows(0))
    End Function

    ''' <summary>The passenger's row, or Nothing.</summary>
    Public Function GetPassenger(ByVal passengerID As Integer) As DataRow
        Dim rows As DataRow() = data.Tables("Passengers").Select("Passenger_ID = " & passengerID.ToString(Globalization.CultureInfo.InvariantCulture))
        Return If(rows.Length = 0, Nothing, rows(0))
    End Function

End Class
