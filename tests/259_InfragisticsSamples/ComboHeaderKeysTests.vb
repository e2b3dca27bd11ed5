' Opens the sample's combo list and clicks its header by calling the controls' protected mouse
' handlers through reflection, then sends keys to the combo the same way. Invoke looks the handler
' up on the control's own runtime type.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Xunit

' A header click that sorts the combo's open list leaves the keyboard to the combo.
Public Class ComboHeaderKeysTests

    Private Shared Sub Invoke(owner As Control, name As String, e As EventArgs)
        owner.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(owner, {e})
    End Sub

    ' After the header click, Down then Enter picks the next computer in the list's new order; after another, Escape closes the list.
    <Fact>
    Public Sub Combo_AfterAHeaderClickTheKeysStillPickAndClose()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim combo = DirectCast(form.Controls.Find("ultraCombo", True).Single(), UltraCombo)
            Dim tabs = DirectCast(form.Controls.Find("tabControl1", True).Single(), UltraTabControl)
            ' The tab holding the combo is selected so the combo is shown and can drop down.
            tabs.SelectedTab = tabs.Tabs.Cast(Of UltraTab)().First(Function(t) t.TabPage Is combo.Parent)
            ' Starting on the second row gives a selected row to move on from.
            combo.SelectedRow = combo.Rows(1)
            Application.DoEvents()
            ' Five pixels from the right edge at half the height, where the drop-down arrow is
            ' clicked.
            Dim arrow As New MouseEventArgs(MouseButtons.Left, 1, combo.Width - 5, combo.Height \ 2, 0)
            Invoke(combo, "OnMouseDown", arrow)
            ' The open list is the one visible UltraGrid directly on the form.
            Dim list As UltraGrid = form.Controls.OfType(Of UltraGrid)().Single(Function(l) l.Visible)
            ' A point near the list's top-left, taken as inside its header row.
            Dim header As New MouseEventArgs(MouseButtons.Left, 1, 20, 8, 0)
            Invoke(list, "OnMouseDown", header)
            Invoke(list, "OnMouseUp", header)
            Application.DoEvents()
            Assert.True(combo.Focused)
            Dim shown = list.Rows.Cast(Of UltraGridRow)().Where(Function(r) Not r.HiddenResolved).ToList()
            ' The expected row is the next visible row after the selected one, in the order after
            ' the sort.
            Dim nextRow As UltraGridRow = shown(shown.IndexOf(combo.SelectedRow) + 1)
            For Each key As Keys In {Keys.Down, Keys.Enter}
                Invoke(combo, "OnKeyDown", New KeyEventArgs(key))
            Next
            Assert.False(combo.IsDroppedDown)
            Assert.Same(nextRow, combo.SelectedRow)
            ' A second drop-down and header click sort the list again before Escape is tried.
            Invoke(combo, "OnMouseDown", arrow)
            Invoke(list, "OnMouseDown", header)
            Invoke(list, "OnMouseUp", header)
            Application.DoEvents()
            Assert.True(combo.Focused)
            Invoke(combo, "OnKeyDown", New KeyEventArgs(Keys.Escape))
            Assert.False(combo.IsDroppedDown)
        Finally
            form.Close()
        End Try
    End Sub

End Class
