' Builds every table afresh from fixed name arrays and modular arithmetic, so each call returns
' new DataTable objects with identical rows. IdNameTable backs the three lookup tables that the
' flight columns SpacelineID, DepartureSpaceportID and Status refer to by ID. TravelersTable and
' AddTraveler supply the traveler schema and rows shared by GetTravelers and GetSpaceTravelers.
' Traveler index i always gets flight i Mod FlightCount + 1, and both methods rely on that rule:
' GetSpaceTravelers selects travelers by it, and GetTravelers copies flight rows by it.
Imports System.Data

Namespace SamplesExplorer
''' <summary>
''' The space flights sample data the forms bind to: flights, space ports, space lines, flight
''' statuses and travelers, made in memory (the same rows on every call).
''' </summary>
Public Class SpaceFlightsData

    Private Shared ReadOnly PortNames As String() = {"Earth Station Alpha", "Moon Base Tranquility", "Mars Gateway", "Europa Outpost", "Titan Harbor", "Ceres Dock"}
    Private Shared ReadOnly LineNames As String() = {"Orbital Express", "Star Cruise Lines", "Red Planet Transit"}
    Private Shared ReadOnly StatusNames As String() = {"On Time", "Delayed", "Boarding", "Departed", "Cancelled"}
    Private Shared ReadOnly FirstNames As String() = {"Ann", "Bob", "Carla", "David", "Eva", "Frank", "Grace", "Henry", "Ivy", "Jack", "Karen", "Leo"}
    Private Shared ReadOnly LastNames As String() = {"Adams", "Baker", "Clark", "Davis", "Evans", "Fisher", "Garcia", "Harris", "Irwin", "Jones", "King", "Lewis", "Miller", "Nolan"}
    Private Shared ReadOnly Streets As String() = {"Main St.", "Oak Ave.", "Pine Rd.", "Elm St.", "Lake Dr."}
    Private Shared ReadOnly Cities As String() = {"Houston", "Orlando", "Huntsville", "Pasadena", "Cleveland", "Tucson"}
    Private Shared ReadOnly States As String() = {"TX", "FL", "AL", "CA", "OH", "AZ"}
    ''' <summary>
    ''' This is both the number of flight rows and the range of FlightID values given to travelers;
    ''' GetSpaceTravelers checks IDs against it.
    ''' </summary>
    Private Const FlightCount As Integer = 20

    Private ReadOnly m_dataPath As String

    ''' <summary>dataPath: a folder the caller names for the data; the rows are made in memory, so it is only kept.</summary>
    Public Sub New(ByVal dataPath As String)
        m_dataPath = dataPath
    End Sub

    Private Shared Function IdNameTable(ByVal name As String, ByVal names As String()) As DataTable
        Dim dt As New DataTable(name)
        dt.Columns.Add("ID", GetType(Integer))
        dt.Columns.Add("Name", GetType(String))
        For i As Integer = 0 To names.Length - 1
            ' IDs are 1-based, so name index 0 gets ID 1; the flight table's 1-based references
            ' depend on this.
            dt.Rows.Add(i + 1, names(i))
        Next
        Return dt
    End Function

    Public ReadOnly Property SpacePorts() As DataTable
        Get
            Return IdNameTable("SpacePorts", PortNames)
        End Get
    End Property

    Public ReadOnly Property SpaceLines() As DataTable
        Get
            Return IdNameTable("SpaceLines", LineNames)
        End Get
    End Property

    Public ReadOnly Property SpaceFlightStatuses() As DataTable
        Get
            Return IdNameTable("SpaceFlightStatuses", StatusNames)
        End Get
    End Property

    ''' <summary>The flights: ID, FlightNumber, SpacelineID, DepartureSpaceportID, DepartureDate, ETD, ArrivalSpaceportID, ArrivalDate, ETA, Status.</summary>
    Public ReadOnly Property SpaceFlights() As DataTable
        Get
            Dim dt As New DataTable("SpaceFlights")
            dt.Columns.Add("ID", GetType(Integer))
            dt.Columns.Add("FlightNumber", GetType(String))
            dt.Columns.Add("SpacelineID", GetType(Integer))
            dt.Columns.Add("DepartureSpaceportID", GetType(Integer))
            dt.Columns.Add("DepartureDate", GetType(DateTime))
            dt.Columns.Add("ETD", GetType(DateTime))
            dt.Columns.Add("ArrivalSpaceportID", GetType(Integer))
            dt.Columns.Add("ArrivalDate", GetType(DateTime))
            dt.Columns.Add("ETA", GetType(DateTime))
            dt.Columns.Add("Status", GetType(Integer))
            Dim start As New DateTime(2030, 1, 5)
            For i As Integer = 0 To FlightCount - 1
                ' Flights depart every three days from the start at an hour cycling 6 to 17. For
                ' example, i = 13 leaves 39 days after the start at hour 6 + 1 = 7.
                Dim departure As DateTime = start.AddDays(i * 3).AddHours(6 + i Mod 12)
                ' Trips last 1 to 4 days plus 5 hours. The date columns get the midnight-truncated
                ' day, while ETD and ETA keep the time.
                Dim arrival As DateTime = departure.AddDays(1 + i Mod 4).AddHours(5)
                Dim from As Integer = i Mod PortNames.Length + 1
                ' The arrival port is two positions after the departure port modulo 6, so the two
                ' never coincide. For example, i = 4 gives from 5 and to (6 Mod 6) + 1 = 1.
                Dim [to] As Integer = (i + 2) Mod PortNames.Length + 1
                dt.Rows.Add(i + 1, "SF" & (100 + i).ToString(), i Mod LineNames.Length + 1, from, departure.Date, departure, [to], arrival.Date, arrival, i Mod StatusNames.Length + 1)
            Next
            Return dt
        End Get
    End Property

    Private Shared Function TravelersTable(ByVal name As String) As DataTable
        Dim dt As New DataTable(name)
        dt.Columns.Add("ID", GetType(Integer))
        dt.Columns.Add("FirstName", GetType(String))
        dt.Columns.Add("LastName", GetType(String))
        dt.Columns.Add("Address", GetType(String))
        dt.Columns.Add("DateOfBirth", GetType(DateTime))
        dt.Columns.Add("FlightID", GetType(Integer))
        dt.Columns.Add("City", GetType(String))
        dt.Columns.Add("State", GetType(String))
        dt.Columns.Add("Zip", GetType(String))
        Return dt
    End Function

    Private Shared Sub AddTraveler(ByVal dt As DataTable, ByVal i As Integer)
        ' Every field comes from i alone, so the same i always yields the same traveler. FlightID
        ' is i Mod 20 + 1, so i = 25 gets flight 6. The last-name index mixes i * 7 with i \ 14,
        ' so surnames don't cycle in step with first names.
        dt.Rows.Add(i + 1, FirstNames(i Mod FirstNames.Length), LastNames((i * 7 + i \ LastNames.Length) Mod LastNames.Length), _
            (100 + (i * 37) Mod 900).ToString() & " " & Streets(i Mod Streets.Length), New DateTime(1960, 1, 1).AddDays((i * 211) Mod 15000), i Mod FlightCount + 1, _
            Cities(i Mod Cities.Length), States(i Mod States.Length), (10000 + (i * 7919) Mod 89999).ToString())
    End Sub

    ''' <summary>
    ''' count travelers (ID, FirstName, LastName, Address, DateOfBirth, FlightID, City, State, Zip). With
    ''' withFlights a second table, Flights, holds each traveler's flight as a child band
    ''' (relation TravelerFlight).
    ''' </summary>
    Public Function GetTravelers(ByVal count As Integer, ByVal withFlights As Boolean) As DataSet
        Dim ds As New DataSet("Travelers")
        Dim travelers As DataTable = TravelersTable("Travelers")
        ' A count of zero or less leaves the Travelers table empty.
        For i As Integer = 0 To count - 1
            AddTraveler(travelers, i)
        Next
        ds.Tables.Add(travelers)
        If withFlights Then
            ' SpaceFlights builds a fresh table, so renaming it and adding a column here changes
            ' no other caller's copy.
            Dim flights As DataTable = Me.SpaceFlights
            flights.TableName = "Flights"
            flights.Columns.Add("TravelerID", GetType(Integer))
            ' Row values are copied out before Clear. Because TravelerID was added last, each
            ' ItemArray already ends with an empty slot for it.
            Dim all As New List(Of Object())
            For Each flight As DataRow In flights.Rows
                all.Add(flight.ItemArray)
            Next
            flights.Rows.Clear()
            For Each traveler As DataRow In travelers.Rows
                ' The index is FlightID - 1 because flight IDs are 1-based and in row order. Clone
                ' gives each traveler its own array, so one flight can appear once per traveler.
                Dim values As Object() = CType(all(CInt(traveler("FlightID")) - 1).Clone(), Object())
                ' The last slot is TravelerID. For example, the traveler with ID 26 (i = 25) gets
                ' a copy of flight 6 with TravelerID 26.
                values(values.Length - 1) = traveler("ID")
                flights.Rows.Add(values)
            Next
            ds.Tables.Add(flights)
            ' Passing False creates no constraints; each traveler has exactly one Flights child
            ' row.
            ds.Relations.Add("TravelerFlight", travelers.Columns("ID"), flights.Columns("TravelerID"), False)
        End If
        Return ds
    End Function

    ''' <summary>The travelers booked on the flight of the ID (Tables(0)); Nothing for an ID with no such flight.</summary>
    Public Function GetSpaceTravelers(ByVal flightID As Integer) As DataSet
        ' An ID outside 1 to 20 matches no traveler and yields Nothing rather than an empty set.
        If flightID < 1 OrElse flightID > FlightCount Then
            Return Nothing
        End If
        Dim ds As New DataSet("SpaceTravelers")
        Dim dt As DataTable = TravelersTable("SpaceTravelers")
        ' Scans the first 60 traveler indexes, so each flight gets exactly three travelers. For
        ' flight 6 they are i = 5, 25 and 45 (IDs 6, 26 and 46), the same rows GetTravelers makes
        ' for those indexes.
        For i As Integer = 0 To FlightCount * 3 - 1
            If i Mod FlightCount + 1 = flightID Then
                AddTraveler(dt, i)
            End If
        Next
        ds.Tables.Add(dt)
        Return ds
    End Function

End Class
End Namespace
