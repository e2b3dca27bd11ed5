Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The grid raises its scroll region events, so frmCustomEdit hides its picker when the cells scroll sideways.
Public Class GridEventsTests

    ' frmCustomEdit: a time cell's picker is hidden once the scroll bar scrolls the cells sideways (AfterColRegionScroll).
    <Fact>
    Public Sub CustomEdit_ScrollingSidewaysHidesThePicker()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCustomEdit = OpenSample(Of frmCustomEdit)(explorer, "CustomEdit", New System.Collections.Generic.List(Of String))
            Dim grid As UltraGrid = form.gridCustomEdit
            grid.Refresh()
            grid.ActiveCell = grid.Rows(1).Cells("ETD")
            grid.PerformAction(UltraGridAction.EnterEditMode)
            Assert.True(form.dtpDate.Visible)
            grid.Controls.OfType(Of HScrollBar)().Single().Value = 60
            Assert.False(form.dtpDate.Visible)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
