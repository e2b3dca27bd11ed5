Imports System.Data
Imports System.Data.OleDb

Namespace SamplesExplorer
''' <summary>
''' The customers of the Nwind sample database (NWind.mdb in Common.DataPath), read once when the
''' object is made. Where the NWindDataFile setting names a DataSet file of the Customers table
''' (beside the exe), that file is read instead: Access files can't be opened without Jet/OleDb.
''' </summary>
Public Class clsADONWind

    Private Const ODC_CONNECTIONSTRING1 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source="
    Private Const ODC_CONNECTIONSTRING2 As String = ";Mode=Share Deny None;Jet OLEDB:Engine Type=5"
    Private Const ODC_MDB_NAME As String = "NWind.mdb"

    Private ReadOnly m_dsCustomers As New DataSet

    Public Sub New()
        Dim dataFile As String = System.Configuration.ConfigurationManager.AppSettings("NWindDataFile")
        If Not String.IsNullOrEmpty(dataFile) Then
            m_dsCustomers.ReadXml(DataHelper.DataFilePath(dataFile))
            Return
        End If

        ' A missing database leaves the data set without a Customers table.
        Try
            Using connection As New OleDbConnection(ODC_CONNECTIONSTRING1 & Common.DataPath & "\" & ODC_MDB_NAME & ODC_CONNECTIONSTRING2)
                Using adapter As New OleDbDataAdapter(New OleDbCommand("SELECT * FROM Customers", connection))
                    adapter.Fill(m_dsCustomers, "Customers")
                End Using
            End Using
        Catch
        End Try
    End Sub

    ''' <summary>The same data set on every call (its table "Customers").</summary>
    Public Function GetCustomers() As DataSet
        Return m_dsCustomers
    End Function

End Class
End Namespace
