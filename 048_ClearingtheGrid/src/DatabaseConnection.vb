Public Class DatabaseConnection

    Private c_strConnectionString As String

    ''' <summary>
    ''' Both files sit next to the executable.
    ''' </summary>
    Private c_strFilePathXML As String = AppPath() & "ig_PersistentValues.XML"
    Private c_strFilePathXSD As String = AppPath() & "ig_PersistentValues.XSD"

    ''' <summary>
    ''' Mono has no OleDb (even a new connection fails when it is finalized): the NWindDataFile
    ''' setting names a DataSet file of the database's tables, beside the exe, that the data classes
    ''' read instead, and then no connection is made. Nothing where the setting is not given.
    ''' </summary>
    Public Shared ReadOnly Property DataFile As String
        Get
            Return System.Configuration.ConfigurationManager.AppSettings("NWindDataFile")
        End Get
    End Property

    ''' <summary>The table of the DataFile (Nothing where no DataFile is given).</summary>
    Public Shared Function DataFileTable(ByVal tableName As String) As DataTable
        If String.IsNullOrEmpty(DataFile) Then Return Nothing
        Dim data As New DataSet
        data.ReadXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, DataFile))
        Dim table As DataTable = data.Tables(tableName)
        data.Tables.Remove(table)
        Return table
    End Function

    Public Property ConnectionString As String
        Get
            ' Try to open the connection.  Let the user input a connection string
            ' if no good connection is made.  Save connection string to persistent storage.
            Dim con As New OleDb.OleDbConnection()

            ' First try persistence values to see if we have a connection string.
            Dim pv As New PersistentValues
            ' The result is ignored. With missing files, GetValue returns "" and the dialog is
            ' shown.
            pv.GetFile(c_strFilePathXML, c_strFilePathXSD)
            c_strConnectionString = pv.GetValue("DBConnectionString", "")

            ' Test the stored connection string, if any.
            If c_strConnectionString <> "" Then

                con.ConnectionString = c_strConnectionString
                Try
                    ' The connection is opened only as a test and is closed right after.
                    con.Open()
                Catch
                    MsgBox("Unable to open connection to server", MsgBoxStyle.Critical, "Database Connection Test")
                    ' Clearing the string forces the data-link dialog below.
                    c_strConnectionString = ""
                End Try
                con.Close()
                con.Dispose()

            End If

            If c_strConnectionString = "" Then
                ' Present the data link user interface
                Dim conADO As ADODB.Connection
                conADO = CType(CreateObject("DataLinks").promptnew, ADODB.Connection)
                ' If the dialog yields no connection, the string stays empty.
                If conADO IsNot Nothing Then
                    c_strConnectionString = conADO.ConnectionString
                End If

            End If

            ' The string is saved on every Get, even when empty, so the next Get prompts again.
            pv.PutValue("DBConnectionString", c_strConnectionString)
            pv.PutFile()

            ConnectionString = c_strConnectionString

        End Get
        Set(value As String)
            ' A value assigned here is replaced on the next Get, which reloads from the file.
            c_strConnectionString = value
        End Set
    End Property

End Class
