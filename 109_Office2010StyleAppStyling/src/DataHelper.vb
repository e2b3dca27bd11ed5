Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' Reads whole tables of an Access database that ships with the samples, in the folder of the
''' samples' data files.
''' </summary>
Public Class DataHelper

    Private ReadOnly fileName As String

    Public Sub New(ByVal fileName As String)
        Me.fileName = fileName
    End Sub

    ''' <summary>
    ''' The folder the sample's data files are shipped in: the program's own folder.
    ''' </summary>
    Public Shared ReadOnly Property DataPath() As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)
        End Get
    End Property

    ''' <summary>The database file, in the data folder.</summary>
    Public ReadOnly Property DatabasePath() As String
        Get
            Return Path.Combine(DataPath, fileName)
        End Get
    End Property

    ''' <summary>
    ''' All rows of the table, in a DataTable of the table's name.
    ''' </summary>
    Public Function GetTable(ByVal tableName As String) As DataTable
        ' An Access database can't be opened under Mono (no Jet/OleDb): the setting named after the
        ' database (UltraGridDataFile for UltraGrid.mdb, FlightsDataFile, NWindDataFile) names a
        ' DataSet file of its tables, beside the exe, that is read instead.
        Dim dataFile As String = System.Configuration.ConfigurationManager.AppSettings(Path.GetFileNameWithoutExtension(fileName) & "DataFile")
        If Not String.IsNullOrEmpty(dataFile) Then
            Dim data As New DataSet
            data.ReadXml(Path.Combine(DataPath, dataFile))
            Dim fromFile As DataTable = data.Tables(tableName)
            data.Tables.Remove(fromFile)
            Return fromFile
        End If

        Dim table As New DataTable(tableName)
        Using connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DatabasePath)
            Using command As New OleDbCommand(tableName, connection)
                command.CommandType = CommandType.TableDirect
                Using adapter As New OleDbDataAdapter(command)
                    adapter.Fill(table)
                End Using
            End Using
        End Using
        Return table
    End Function

End Class
