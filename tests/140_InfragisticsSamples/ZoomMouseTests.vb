Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' With "Zoom with Mouse Wheel" ticked, Ctrl+wheel over the grid zooms its panel (the label follows);
' unticked, it leaves the zoom as it is.
Public Class ZoomMouseTests

    <Fact>
    Public Sub CtrlWheelOverTheGrid_ZoomsOnlyWhileTicked()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
            Dim panel = DirectCast(form.GetType().GetProperty("uzpGrid", flags).GetValue(form, Nothing), UltraZoomPanel)
            Dim grid = DirectCast(form.GetType().GetProperty("ugdMyGrid", flags).GetValue(form, Nothing), UltraGrid)
            Dim label = DirectCast(form.GetType().GetProperty("ulbZoomFactor", flags).GetValue(form, Nothing), UltraLabel)
            Cursor.Position = grid.PointToScreen(New Point(100, 60))

            Assert.True(CtrlWheel(panel, grid, 2))
            Assert.Equal(1.2F, panel.ZoomProperties.ZoomFactor)
            Assert.Contains("120", label.Text)

            DirectCast(form.GetType().GetProperty("uceMouseWheel", flags).GetValue(form, Nothing), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = False
            Assert.False(CtrlWheel(panel, grid, 1))
            Assert.Equal(1.2F, panel.ZoomProperties.ZoomFactor)
        Finally
            form.Close()
        End Try
    End Sub

    ' The wheel message Mono gives the grid for notches up with Ctrl held, as the application's message filters see it first.
    Private Shared Function CtrlWheel(panel As UltraZoomPanel, grid As Control, notches As Integer) As Boolean
        Dim m = Message.Create(grid.Handle, &H20A, New IntPtr((notches * 120) << 16 Or &H8), IntPtr.Zero)
        Return DirectCast(panel, IMessageFilter).PreFilterMessage(m)
    End Function
End Class
