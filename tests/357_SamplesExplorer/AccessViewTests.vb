Imports System.Collections.Generic
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' Access View sizes the expanded row's inner grid for its rows by the height the grid reports for them, which leaves
' out the scroll bars it shows; so the inner grid shows all of a flight's travellers and no vertical scroll bar of its own.
Public Class AccessViewTests

    <Fact>
    Public Sub AccessView_InnerGridShowsAllTravellersWithoutScrolling()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAccessView = OpenSample(Of frmAccessView)(explorer, "AccessView", New List(Of String))
            Dim outer As UltraGrid = form.gridAccessViewOuter
            Dim inner As UltraGrid = form.gridAccessViewInner
            outer.Refresh()
            For Each index As Integer In New Integer() {1, 2}
                outer.Rows(index).Expanded = True
                inner.Refresh()
                Assert.Equal(3, inner.Rows.Count)
                Assert.False(inner.Controls.OfType(Of VScrollBar)().Any(Function(bar) bar.Visible))
                Dim last As Infragistics.Win.UIElement = inner.DisplayLayout.UIElement.GetDescendant(GetType(RowUIElement), inner.Rows(2))
                Assert.True(last.Rect.Bottom <= inner.DisplayLayout.ColScrollRegions(0).GetClientHeight(inner.ActiveRowScrollRegion))
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
