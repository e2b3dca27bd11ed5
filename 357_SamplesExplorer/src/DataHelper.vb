Imports System.Data
Imports System.IO

Namespace SamplesExplorer
''' <summary>
''' Reads whole tables of a samples database. The Access file named (NWind.mdb) can't be opened
''' under Mono, so the tables come from the DataSet file that the NWindProductsDataFile setting
''' names, beside the exe.
''' </summary>
Public Class DataHelper

    Private ReadOnly fileName As String

    Public Sub New(ByVal fileName As String)
        Me.fileName = fileName
    End Sub

    ''' <summary>All rows of the table (a copy, so callers may add it to their own DataSet).</summary>
    Public Function GetTable(ByVal tableName As String) As DataTable
        Dim dataFile As String = System.Configuration.ConfigurationManager.AppSettings("NWindProductsDataFile")
        Dim ds As New DataSet
        ds.ReadXml(DataFilePath(dataFile))
        Return ds.Tables(tableName).Copy()
    End Function

    ''' <summary>The full path of a data file shipped beside the exe (the settings name these files).</summary>
    Public Shared Function DataFilePath(ByVal dataFile As String) As String
        Return Path.Combine(Path.GetDirectoryName(New Uri(GetType(DataHelper).Assembly.CodeBase).LocalPath), dataFile)
    End Function

End Class
End Namespace
