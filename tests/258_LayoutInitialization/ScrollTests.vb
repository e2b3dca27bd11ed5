' Scrolls the orders grid by setting its one VScrollBar child directly. The grid is refreshed
' before element rectangles are read, so they reflect the new position.
Imports System.Linq
Imports Layout_Initialization
Imports Xunit

' A grid scrolled to its end shows whole rows under the headers, and the next layout shows its first row.
Public Class ScrollTests

    <Fact>
    Public Sub OrdersScrolledToTheEnd_ShowWholeRows_ThenCustomersStartAtTheTop()
        Dim form As New Form1()
        Try
            form.Show()
            form.Button2.PerformClick()
            ' Refreshed first so the scroll bar's range reflects the bound rows.
            form.UltraGrid1.Refresh()
            Dim bar = form.UltraGrid1.Controls.OfType(Of VScrollBar)().Single()
            ' This is the highest value a user can reach; for example, Maximum 30 with LargeChange
            ' 10 gives 21.
            bar.Value = bar.Maximum - bar.LargeChange + 1
            form.UltraGrid1.Refresh()
            Dim header As Rectangle = form.UltraGrid1.DisplayLayout.Bands(0).Columns("CompanyName").Header.GetUIElement().Rect
            ' Cells without a UI element are off screen, and those ending at or above the header's
            ' bottom have been scrolled away.
            Dim shown = form.UltraGrid1.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Select(Function(r) r.Cells("CompanyName").GetUIElement(Nothing, Nothing)).Where(Function(e) e IsNot Nothing AndAlso e.Rect.Bottom > header.Bottom).ToList()
            Assert.True(shown.Count > 0)
            ' The topmost remaining row must start exactly at the header, with no partly hidden
            ' row.
            Assert.Equal(header.Bottom, shown.Min(Function(e) e.Rect.Top))

            form.Button1.PerformClick()
            form.UltraGrid1.Refresh()
            ' Read again because the customers' layout builds new headers.
            header = form.UltraGrid1.DisplayLayout.Bands(0).Columns("CompanyName").Header.GetUIElement().Rect
            Assert.Equal(header.Bottom, form.UltraGrid1.Rows(0).Cells("CompanyName").GetUIElement(Nothing, Nothing).Rect.Top)
        Finally
            form.Close()
        End Try
    End Sub

End Class
