' Loads three related tables, Shuttles, Flights and Passengers, into one DataSet and links them
' Shuttles to Flights to Passengers. The source is an Access database read through OleDb adapters,
' unless the FlightsDataFile app setting names a DataSet XML file, which is then read instead. The
' constructor picks the source, fills the tables, adds the relations and only then sets
' m_dbExists. Any exception leaves that flag False. All three properties read the flag, so after a
' failed load callers get Nothing or an empty string rather than a partial set.
#Region "Imports"
Imports System.Data.OleDb
#End Region
Namespace SamplesExplorer
Public Class clsADOFlights

#Region "constants"

    ''' <summary>
    ''' The connection string is split in two so that CreateConnection can splice the database path
    ''' between the halves.
    ''' </summary>
    Private Const ODC_CONNECTIONSTRING1 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source="
    Private Const ODC_CONNECTIONSTRING2 As String = ";Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
    Private Const ODC_MDB_NAME As String = "Flights.mdb"

#End Region

#Region "Instance variables"

    ''' <summary>
    ''' Holds all three tables and both relations, and is handed out only when m_dbExists is True.
    ''' </summary>
    Private m_dsSample As DataSet
    Private m_dcFlights As OleDbConnection
    Private m_daFlights As OleDbDataAdapter
    Private m_daShuttles As OleDbDataAdapter
    Private m_daPassengers As OleDbDataAdapter
    Private m_cbShuttles As OleDbCommandBuilder

    ''' <summary>
    ''' Becomes True only as the constructor's last step, once filling and relating have both
    ''' finished without an exception.
    ''' </summary>
    Private m_dbExists As Boolean = False

#End Region

#Region "Public methods"

    Public Sub New()

        ' Flights.mdb can't be opened here (no Jet/OleDb under Mono): the FlightsDataFile setting
        ' names a DataSet file of the same three tables (beside the exe) that is read instead.
        Dim dataFile As String = System.Configuration.ConfigurationManager.AppSettings("FlightsDataFile")

        ' Make sure directories are set up
        If clsSamplesPath.DirectoriesFound = False AndAlso String.IsNullOrEmpty(dataFile) Then
            ' Leaves m_dbExists False, so GetDataSet returns Nothing and GetRootTable returns an
            ' empty string.
            Exit Sub
        End If

        m_dbExists = False

        ' Attempt to create the data set and DB connection
        Try

            ' Create a connection
            If String.IsNullOrEmpty(dataFile) Then CreateConnection()

            ' Create a data set
            CreateDataSet()

            ' Create data adapters
            If String.IsNullOrEmpty(dataFile) Then
                ' The tables must be filled before CreateDataRelations runs, because it looks each
                ' table up by name. A failed Shuttles fill is swallowed, so the Shuttles table is
                ' missing and the relation lookup throws into the Catch below.
                CreateDataAdapters()
            Else
                ' The file must hold tables named Shuttles, Flights and Passengers with their ID
                ' columns, or CreateDataRelations throws and DBExists stays False.
                m_dsSample.ReadXml(DataHelper.DataFilePath(dataFile))
            End If

            ' Create data relations
            CreateDataRelations()

            ' Connection was successful
            m_dbExists = True

        Catch
        End Try

    End Sub

    Friend ReadOnly Property DBExists() As Boolean
        Get
            Return m_dbExists
        End Get
    End Property

    Friend ReadOnly Property GetDataSet() As DataSet
        Get
            ' Returns Nothing rather than a partly built set when loading failed.
            If m_dbExists Then
                Return m_dsSample
            Else
                Return Nothing
            End If
        End Get
    End Property

    Friend ReadOnly Property GetRootTable() As String
        Get
            If m_dbExists Then
                ' Shuttles is the parent in ShuttleFlights, so navigation down the hierarchy
                ' starts from it.
                Return m_Shuttles
            Else
                Return ""
            End If
        End Get
    End Property

#End Region

#Region "Private methods"

    Private m_Flights As String = "Flights"
    Private m_Shuttles As String = "Shuttles"
    Private m_Passengers As String = "Passengers"

    'Create the in-memory data set
    Private Sub CreateDataSet()
        m_dsSample = New DataSet()
    End Sub

    ' Create relations between tables
    Private Sub CreateDataRelations()

        With m_dsSample
            ' By default this also adds a unique constraint on Shuttles.Shuttle_ID and a foreign
            ' key on Flights. Duplicate shuttle IDs or a flight whose shuttle is absent make this
            ' throw, and the load fails.
            .Relations.Add("ShuttleFlights", .Tables("Shuttles").Columns("Shuttle_ID"), .Tables("Flights").Columns("Shuttle_ID"))
            ' The same rule holds one level down: Flight_ID must be unique in Flights, and each
            ' passenger's Flight_ID must exist there.
            .Relations.Add("FlightPassengers", .Tables("Flights").Columns("Flight_ID"), .Tables("Passengers").Columns("Flight_ID"))
        End With

    End Sub   ' CreateDataRelations

    'Create data adapters
    Private Sub CreateDataAdapters()
        ' Each adapter fills its own table as it is built. All filling happens before any relation
        ' exists, so no constraints apply yet.
        CreateShuttlesAdapter()
        CreateFlightsAdapter()
        CreatePassengersAdapter()
    End Sub   ' CreateDataAdapters

    ' Create Shuttles data adapter
    Private Sub CreateShuttlesAdapter()

        m_daShuttles = New OleDbDataAdapter

        ' This is the only adapter whose errors are swallowed here. Flights and Passengers
        ' failures reach the constructor's Catch directly.
        Try

            With m_daShuttles

                ' select command
                .SelectCommand = New OleDbCommand("SELECT Name, Shuttle_ID FROM Shuttles", m_dcFlights)
                ' Each source column is mapped to a DataSet column of the same name.
                .TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Shuttles", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("Shuttle_ID", "Shuttle_ID")})})

                ' Fill opens the closed connection for the query and closes it again, so no
                ' explicit Open is needed.
                .Fill(m_dsSample, "Shuttles")

            End With

        Catch
            'Squash
        End Try

    End Sub   ' Create data adapter

    ' Create Flights data adapter
    Private Sub CreateFlightsAdapter()

        m_daFlights = New OleDbDataAdapter

        With m_daFlights

            ' select command
            .SelectCommand = New OleDbCommand("SELECT Arrival_City, Arrival_Date, Comments, Departure_City, Departure_Date, Flight_ID, Shuttle_ID FROM Flights", m_dcFlights)
            .TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Flights", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Arrival_City", "Arrival_City"), New System.Data.Common.DataColumnMapping("Arrival_Date", "Arrival_Date"), New System.Data.Common.DataColumnMapping("Comments", "Comments"), New System.Data.Common.DataColumnMapping("Departure_City", "Departure_City"), New System.Data.Common.DataColumnMapping("Departure_Date", "Departure_Date"), New System.Data.Common.DataColumnMapping("Flight_ID", "Flight_ID"), New System.Data.Common.DataColumnMapping("Shuttle_ID", "Shuttle_ID")})})

            ' If this query fails, the exception propagates and the whole load is abandoned.
            .Fill(m_dsSample, "Flights")

        End With

    End Sub   ' Create data adapter

    ' Create Passengers data adapter
    Private Sub CreatePassengersAdapter()

        m_daPassengers = New OleDbDataAdapter

        With m_daPassengers

            ' select command
            .SelectCommand = New OleDbCommand("SELECT Class, First_Name, Flight_ID, Last_Name, Row, Seat, Ticket, Window FROM Passengers", m_dcFlights)
            .TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Passengers", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Class", "Class"), New System.Data.Common.DataColumnMapping("First_Name", "First_Name"), New System.Data.Common.DataColumnMapping("Flight_ID", "Flight_ID"), New System.Data.Common.DataColumnMapping("Last_Name", "Last_Name"), New System.Data.Common.DataColumnMapping("Row", "Row"), New System.Data.Common.DataColumnMapping("Seat", "Seat"), New System.Data.Common.DataColumnMapping("Ticket", "Ticket"), New System.Data.Common.DataColumnMapping("Window", "Window")})})

            ' This is the last fill. Afterwards all three tables exist for CreateDataRelations.
            .Fill(m_dsSample, "Passengers")

        End With

    End Sub   ' Create data adapter

    'Create a connection object
    Private Sub CreateConnection()

        ' Create the connection objects
        m_dcFlights = New OleDbConnection()

        ' Get the path to the database
        Dim sDbPath As String = clsSamplesPath.AccessDBPath()
        ' The trailing backslash joins the folder to the file name. For example, a folder of
        ' C:\Samples gives a data source of C:\Samples\Flights.mdb.
        Dim strPath As String = sDbPath & "\"

        ' Set the connection strings
        m_dcFlights.ConnectionString = _
            ODC_CONNECTIONSTRING1 & strPath & ODC_MDB_NAME & ODC_CONNECTIONSTRING2

    End Sub   ' CreateConnection

#End Region

End Class   ' clsADOFlights
End Namespace
