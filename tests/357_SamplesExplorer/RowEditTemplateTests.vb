Imports System.Collections.Generic
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' frmRowEditTemplate: the ReportsTo drop-down in the grid and in the employee template.
Public Class RowEditTemplateTests

    ' Leverling's ReportsTo list drops down (the drop-down's child order rows have no Full Name cell).
    <Fact>
    Public Sub ReportsToListDropsDown()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowEditTemplate = OpenSample(Of frmRowEditTemplate)(explorer, "RowEditTemplate", New List(Of String))
            Dim g As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            g.ActiveCell = g.Rows(2).Cells("ReportsTo")
            Assert.True(g.PerformAction(UltraGridAction.EnterEditMode))
            Dim list As ComboBox = g.Controls.OfType(Of ComboBox)().Single()
            Invoke(list, "ShowList")
            Field(Of UltraGrid)(list, "list").Refresh()
            Assert.True(Field(Of Boolean)(list, "ListShown"))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' The template's Reports To field lists the employees by full name; a picked name writes its EmployeeID.
    <Fact>
    Public Sub TemplateReportsToPicksAnEmployee()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowEditTemplate = OpenSample(Of frmRowEditTemplate)(explorer, "RowEditTemplate", New List(Of String))
            Dim row As UltraGridRow = Field(Of UltraGrid)(form, "ultraGrid1").Rows(2)
            Assert.True(row.ShowEditTemplate())
            Dim reportsTo As ComboBox = Field(Of Control)(form, "ugcpReportsTo1").Controls.OfType(Of ComboBox)().Single()
            Assert.Equal("Dr. Andrew Fuller", reportsTo.Text)
            Assert.Contains("Mr. Steven Buchanan", reportsTo.Items.Cast(Of String)())
            reportsTo.Text = "Mr. Steven Buchanan"
            Field(Of Button)(form, "btnOK1").PerformClick()
            Assert.False(Field(Of UltraGridRowEditTemplate)(form, "retEmployees").Visible)
            Assert.Equal(5, CInt(row.Cells("ReportsTo").Value))
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
