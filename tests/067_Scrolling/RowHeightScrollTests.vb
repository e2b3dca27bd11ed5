' The OASIS row's ContactName is edited, then Tab is pressed until the grid has scrolled sideways
' to Country. The test then checks that no row changed height and that the active row is still on
' screen. Row heights are recorded after binding. Tab key-downs are sent by reflection to
' whichever control holds the input at each step, and the heights are compared again at the end.
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid
Imports Scrolling
Imports Xunit

' Rows sized to their multiline CompanyName keep their heights when Tab scrolls the grid sideways.
Public Class RowHeightScrollTests

    <Fact>
    Public Sub TabFromOasisContactNameToCountry_KeepsEveryRowsHeight_AndTheActiveRowInView()
        Dim form As New Form1()
        Try
            form.Show()
            form.RetrieveData.PerformClick()
            Application.DoEvents()
            Dim grid = form.UltraGrid1
            ' The heights are taken after DoEvents, so the rows have already grown to their
            ' wrapped CompanyName text.
            Dim heights = grid.Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Height).ToList()
            Dim oasis = grid.Rows.Cast(Of UltraGridRow)().Single(Function(r) "OASIS".Equals(r.Cells("CustomerID").Value))
            grid.Focus()
            grid.ActiveCell = oasis.Cells("ContactName")
            Assert.True(grid.PerformAction(UltraGridAction.EnterEditMode))
            ' In edit mode, the grid's last child control is taken as the cell's editor. Giving it
            ' new text means the Tabs leave an edited cell, not an untouched one.
            grid.Controls.Cast(Of Control)().Last().Text = "Rita Muller"
            ' Tab in the cell's edit control, as the user presses it, until the grid has scrolled past CompanyName.
            For i = 1 To 10
                If grid.ActiveCell.Column.Key = "Country" Then Exit For
                ' While the cell is editing, the key goes to the editor control; otherwise it goes
                ' to the grid. The loop stops at Country or after ten presses, and the next
                ' assertion fails if Country was never reached.
                Dim target As Control = If(grid.ActiveCell.IsInEditMode, grid.Controls.Cast(Of Control)().Last(), grid)
                ' OnKeyDown is protected, so it is invoked by reflection to deliver Tab the way a
                ' real key press would.
                GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {New KeyEventArgs(Keys.Tab)})
                Application.DoEvents()
            Next
            Assert.Equal("Country", grid.ActiveCell.Column.Key)
            grid.Refresh()
            Assert.True(grid.Controls.OfType(Of HScrollBar)().Single().Value > 0, "the grid scrolled sideways")
            Assert.Equal(heights, grid.Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Height).ToList())
            Dim shown = oasis.GetUIElement().Rect
            ' The row rectangle is in grid client coordinates, so it must lie between 0 and the
            ' client height.
            Assert.True(shown.Top >= 0 AndAlso shown.Bottom <= grid.ClientSize.Height, "the active row shows: " & shown.ToString())
        Finally
            form.Close()
        End Try
    End Sub

End Class
