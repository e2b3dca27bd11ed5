' Checks that once the Fixed Headers sample's indicator combo is set to InSwapDropDown, the swap
' drop-down on the FirstName header fixes the column and then unfixes it. The pick lambda lays the
' grid out, presses and releases the mouse on the header's swap button through the grid's
' protected mouse handlers, then clicks the first item of the drop-down and returns its caption.
' Because pick reads the caption before clicking, the test can check that the item's text changes
' from the fix to the unfix wording after the first pick.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' With Fixed Headers' InSwapDropDown indicator, a header's swap drop-down fixes and unfixes its column.
Public Class FixedHeadersSwapDropDownTests

    <Fact>
    Public Sub FixedHeaders_InSwapDropDownFixesAndUnfixesAColumn()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim f As frmFixedHeaders = OpenSample(Of frmFixedHeaders)(explorer, "FixedHeaders", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(f, "UltraGrid1")
            ' The indicator reaches the grid only through the combo's handling of its new
            ' selection, so it has to be set before pick looks for a swap button on the header.
            Field(Of ComboBox)(f, "comboBoxFixedHeaderIndicator").SelectedItem = FixedHeaderIndicator.InSwapDropDown
            Dim column As UltraGridColumn = grid.DisplayLayout.Bands(0).Columns("FirstName")
            ' A press on the swap button at the right end of FirstName's header drops down its list; its first item is picked.
            Dim pick = Function() As String
                           grid.Refresh()
                           Dim r As Rectangle = column.Header.GetUIElement().Rect
                           ' The one set of event args serves both the press and the release, so
                           ' down and up land on the same point, as a click does.
                           Dim press As New MouseEventArgs(MouseButtons.Left, 1, r.Right - 6, r.Y + r.Height \ 2, 0)
                           ' OnMouseDown and OnMouseUp are protected members of Control; getting
                           ' them from Control by reflection still runs the grid's own overrides,
                           ' because the call on the grid instance is virtual.
                           GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {press})
                           GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {press})
                           Dim menu As ContextMenuStrip = Field(Of ContextMenuStrip)(grid, "colSwapDropDown")
                           Dim text As String = menu.Items(0).Text
                           menu.Items(0).PerformClick()
                           menu.Close()
                           Return text
                       End Function
            ' The order of these asserts matters: the column starts unfixed, so the first pick
            ' must offer Fix Header, and the second pick sees the state the first one left.
            Assert.Equal("Fix Header", pick())
            Assert.True(column.Header.Fixed)
            Assert.Equal("Unfix Header", pick())
            Assert.False(column.Header.Fixed)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
