' Sets the large-tile limit to 2 and then presses the explorer bar tile's state button twice. Each
' press must repaint the tile within ten seconds and toggle it Large and then back to Normal, with
' its bounds unchanged. The form setup and field access come from SampleFormTests.
Imports System.Reflection
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' A click on a small tile's state button redraws the tile at once with its new state.
Public Class TileStateTests

    ' Clicks the tile's state button and waits (up to 10 s) for the tile to be painted again.
    Private Shared Function ClickStateButtonAndWaitForPaint(tile As UltraTile) As Boolean
        ' Update paints any pending invalid area first, so a paint counted afterwards comes from
        ' the click and not from earlier drawing.
        tile.Update()
        Dim painted = False
        Dim handler As PaintEventHandler = Sub(s, e) painted = True
        AddHandler tile.Paint, handler
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim at As New MouseEventArgs(MouseButtons.Left, 1, tile.Width - 10, 10, 0)
        GetType(Control).GetMethod("OnMouseDown", flags).Invoke(tile, {at})
        GetType(Control).GetMethod("OnMouseUp", flags).Invoke(tile, {at})
        Dim limit = DateTime.Now.AddSeconds(10)
        ' DoEvents lets queued paint messages run, and the 20 ms sleep keeps the loop from
        ' spinning. The deadline makes the method return False instead of hanging.
        While Not painted AndAlso DateTime.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        RemoveHandler tile.Paint, handler
        Return painted
    End Function

    <Fact>
    Public Sub SmallTilesStateButton_RedrawsTheTileInItsNewState()
        SampleFormTests.Run(
            Sub(form, panel)
                SampleFormTests.Field(Of UltraComboEditor)(form, "cmbMultipleLargeTiles").SelectedIndex = 1
                Application.DoEvents()
                Dim tile = SampleFormTests.Field(Of UltraTile)(form, "TileExplorerBar")
                Dim bounds = tile.Bounds
                Assert.True(ClickStateButtonAndWaitForPaint(tile))
                Assert.Equal(TileState.Large, tile.State)
                Assert.Equal(bounds, tile.Bounds)
                Assert.True(ClickStateButtonAndWaitForPaint(tile))
                Assert.Equal(TileState.Normal, tile.State)
                Assert.Equal(bounds, tile.Bounds)
            End Sub)
    End Sub

End Class
