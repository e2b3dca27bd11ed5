Imports System.Collections.Generic
Imports System.Linq
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' A column's mask shows and edits its dates; DefaultColWidth sizes the columns without a width of their own.
Public Class GridColumnsTests

    ' frmColumnStyles: the DropDownCalendar column (mask mm/dd/yyyy) shows its dates as the mask does and edits them in a date editor with the mask.
    <Fact>
    Public Sub ColumnStyles_DropDownCalendarShowsAndEditsThroughItsMask()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnStyles = OpenSample(Of frmColumnStyles)(explorer, "ColumnStyles", New List(Of String))
            Dim grid As UltraGrid = form.UltraGrid1
            Dim cell As UltraGridCell = grid.Rows(0).Cells("DropDownCalendar")
            Dim shown As String = CDate(cell.Value).ToString("MM/dd/yyyy")
            Assert.Equal(shown, cell.Text)
            grid.ActiveCell = cell
            grid.PerformAction(UltraGridAction.EnterEditMode)
            Dim editor As UltraDateTimeEditor = grid.Controls.OfType(Of UltraDateTimeEditor)().Single()
            Assert.Equal(shown, editor.Text)
            editor.Value = New Date(2000, 1, 2)
            grid.PerformAction(UltraGridAction.ExitEditMode)
            Assert.Equal(New Date(2000, 1, 2), CDate(cell.Value))
            Assert.Equal(New Date(2000, 1, 2).ToString("MM/dd/yyyy"), cell.Text)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmXSD: DefaultColWidth 90 makes each column 90 wide rather than a share of the grid's width.
    <Fact>
    Public Sub Xsd_ColumnsTakeTheDefaultColWidth()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim f As frmXSD = OpenSample(Of frmXSD)(explorer, "XSD", New List(Of String))
            Dim g As UltraGrid = Field(Of UltraGrid)(f, "ultraGrid1")
            g.Refresh()
            Dim shown As List(Of UltraGridColumn) = g.DisplayLayout.Bands(0).Columns.Cast(Of UltraGridColumn)().Where(Function(c) Not c.Hidden).ToList()
            Assert.NotEmpty(shown)
            Assert.All(shown, Sub(c) Assert.Equal(90, c.Width))
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
