' Opens the UltraDropDown sample and opens a grand-child row's ProductID list with a mouse press.
' It works out from the list's shown rows which product Down should land on. Then it clicks the
' list's header and sends keys to the cell's ComboBox editor. The list grid and the editor are
' found once and used for both rounds, the first ending with Enter and the second with Escape.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' A header press in a cell's open drop-down list leaves the keyboard to the cell.
Public Class DropDownHeaderKeysTests

    ' frmUltraDropDown: after a click on the open list's header, Down then Enter picks the next product; after another, Escape closes the list.
    <Fact>
    Public Sub DropDownColumn_AfterAHeaderClickTheKeysStillPickAndClose()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmUltraDropDown = OpenSample(Of frmUltraDropDown)(explorer, "UltraDropDown", New List(Of String))
            Dim grid As UltraGrid = form.ultraGrid1
            ' The row sits in the third band level, two child bands below the first root row.
            Dim line As UltraGridRow = grid.Rows(0).ChildBands(0).Rows(0).ChildBands(0).Rows(1)
            Dim r As Rectangle = line.Cells("ProductID").GetUIElement(Nothing, Nothing).Rect
            ' The press lands 5 pixels inside the cell's right edge, at half its height.
            Dim down As New MouseEventArgs(MouseButtons.Left, 1, r.Right - 5, r.Y + r.Height \ 2, 0)
            Invoke(grid, "OnMouseDown", down)
            Invoke(grid, "OnMouseUp", down)
            Dim edit As ComboBox = grid.Controls.OfType(Of ComboBox)().Single()
            ' The open list is a second UltraGrid on the form, picked out as the visible one that
            ' is not the main grid.
            Dim list As UltraGrid = form.Controls.OfType(Of UltraGrid)().Single(Function(l) l IsNot grid AndAlso l.Visible)
            Dim shown As List(Of UltraGridRow) = list.Rows.Cast(Of UltraGridRow)().Where(Function(row) Not row.HiddenResolved).ToList()
            ' Down moves to the next shown row, so the expected product is the shown row after the
            ' one matching the editor's SelectedIndex. For example, if the shown rows have
            ' ListIndex 0, 2, 3 and the selection is 2, the expected product is 3.
            Dim nextProduct As Integer = shown(shown.FindIndex(Function(row) row.ListIndex = edit.SelectedIndex) + 1).ListIndex
            ' This point lies 40 pixels right of the row selectors and 8 pixels from the top,
            ' inside the list's header row.
            Dim header As New MouseEventArgs(MouseButtons.Left, 1, list.DisplayLayout.Override.RowSelectorWidth + 40, 8, 0)
            Invoke(list, "OnMouseDown", header)
            Invoke(list, "OnMouseUp", header)
            ' DoEvents lets the queued focus messages run before the Focused check.
            Application.DoEvents()
            Assert.True(edit.Focused)
            For Each key As Keys In {Keys.Down, Keys.Enter}
                Invoke(edit, "OnKeyDown", New KeyEventArgs(key))
            Next
            Assert.False(list.Visible)
            Assert.Equal(nextProduct, edit.SelectedIndex)
            ' Alt+Down opens the list again for the second header click.
            Invoke(edit, "OnKeyDown", New KeyEventArgs(Keys.Alt Or Keys.Down))
            Invoke(list, "OnMouseDown", header)
            Invoke(list, "OnMouseUp", header)
            Application.DoEvents()
            Assert.True(edit.Focused)
            Invoke(edit, "OnKeyDown", New KeyEventArgs(Keys.Escape))
            Assert.False(list.Visible)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
