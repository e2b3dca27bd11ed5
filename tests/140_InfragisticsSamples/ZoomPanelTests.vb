Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' At 295 % the grid's bounds grow by the zoom, the panel's scroll bars reach all of it, and with "Pan by Dragging"
' ticked a left drag begun with Ctrl held over the grid pans it (unticked, it does not); at 100 % the grid has its designed size again.
Public Class ZoomPanelTests

    <Fact>
    Public Sub ZoomedGrid_GrowsScrollsAndPansWithCtrlLeftDrag()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim panel = DirectCast(Field(form, "uzpGrid"), UltraZoomPanel)
            Dim grid = DirectCast(Field(form, "ugdMyGrid"), UltraGrid)
            Dim slider = DirectCast(Field(form, "utbZoomFactor"), UltraTrackBar)
            Dim pan = DirectCast(Field(form, "uceDragPan"), UltraCheckEditor)
            Dim designed = grid.Size

            slider.Value = 295
            Application.DoEvents()
            Assert.Equal(New Size(CInt(designed.Width * 2.95), CInt(designed.Height * 2.95)), grid.Size)
            Dim area = panel.ClientArea
            area.AutoScrollPosition = New Point(100000, 100000)
            Assert.Equal(area.ClientSize.Width - If(area.VerticalScroll.Visible, SystemInformation.VerticalScrollBarWidth, 0), grid.Right)
            Assert.Equal(area.ClientSize.Height - If(area.HorizontalScroll.Visible, SystemInformation.HorizontalScrollBarHeight, 0), grid.Bottom)
            area.AutoScrollPosition = New Point(300, 200)
            Dim before = area.AutoScrollPosition

            pan.Checked = False
            Assert.False(Mouse(panel, grid, &H201, &H8, 400, 300))
            Assert.False(Mouse(panel, grid, &H200, &H9, 300, 250))
            Assert.Equal(before, area.AutoScrollPosition)
            Mouse(panel, grid, &H202, &H8, 300, 250)

            pan.Checked = True
            Assert.False(Mouse(panel, grid, &H201, 0, 400, 300))
            Mouse(panel, grid, &H202, 0, 400, 300)
            Assert.True(Mouse(panel, grid, &H201, &H8, 400, 300))
            Assert.True(Mouse(panel, grid, &H200, &H9, 300, 250))
            Assert.True(Mouse(panel, grid, &H202, &H8, 300, 250))
            Assert.Equal(New Point(before.X - 100, before.Y - 50), area.AutoScrollPosition)

            slider.Value = 100
            Application.DoEvents()
            Assert.Equal(designed, grid.Size)
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Function Field(form As Form, name As String) As Object
        Return form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form, Nothing)
    End Function

    ' A mouse message at a point of the grid (its key state in wParam), as the application's message filters see it first.
    Private Shared Function Mouse(panel As UltraZoomPanel, grid As Control, msg As Integer, keys As Integer, x As Integer, y As Integer) As Boolean
        Dim m = Message.Create(grid.Handle, msg, New IntPtr(keys), New IntPtr(y << 16 Or x))
        Return DirectCast(panel, IMessageFilter).PreFilterMessage(m)
    End Function
End Class
