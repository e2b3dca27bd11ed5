Imports System.Collections.Generic
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' In Row Properties, moving the Default Row Height slider draws the rows at the new height at once (not at the next click).
Public Class DefaultRowHeightTests

    <Fact>
    Public Sub DefaultRowHeightSlider_RedrawsTheRowsAtOnce()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowProperties = OpenSample(Of frmRowProperties)(explorer, "RowProperties", New List(Of String))
            Dim grid As UltraGrid = form.gridRowProperties
            grid.Refresh()
            For Each height As Integer In {60, 30}
                form.trbDefaultRowHeight.Value = height
                Invoke(form.trbDefaultRowHeight, "OnScroll", EventArgs.Empty)
                ' Only the grid's pending paint is done: the rows are drawn at the slider's height.
                grid.Update()
                Assert.Equal(height, grid.DisplayLayout.UIElement.GetDescendant(GetType(RowUIElement), grid.Rows(2)).Rect.Height)
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
