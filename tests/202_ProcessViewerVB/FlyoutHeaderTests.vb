Imports System.Drawing
Imports System.Reflection
Imports Infragistics.Win.UltraWinDock
Imports ProcessViewer_VB
Imports Xunit

' A list view in a flown-out pane shows its column headers, as it does docked.
Public Class FlyoutHeaderTests

    <Fact>
    Public Sub FlyingOutUnpinnedActiveThreads_ShowsItsColumnHeadersOnScreen()
        Dim form As New Form1()
        Try
            form.timer1.Enabled = False
            form.Show()
            form.timer1.Enabled = False
            Application.DoEvents()
            Dim threads As ListView = DirectCast(form.Controls.Find("lvThreads", True).Single(), ListView)
            Dim pane As DockableControlPane = form.ultraDockManager1.ControlPanes.Cast(Of DockableControlPane)().Single(Function(p) p.Control Is threads)
            pane.Activate()
            Application.DoEvents()
            pane.Unpin()
            ' The list changes while its pane is in (as picking a process refills it).
            threads.Items.Add("1")
            Application.DoEvents()
            Dim tabArea As UnpinnedTabArea = form._Form1UnpinnedTabAreaLeft
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabArea, New Object() {New MouseEventArgs(MouseButtons.Left, 1, tabArea.Width \ 2, 20, 0)})
            ' What the screen shows along the list's top edge once drawn: the headers' face, not the list's white.
            Dim face As Integer = 0, width As Integer = threads.ClientSize.Width
            For attempt = 1 To 100
                Application.DoEvents()
                Using shot As New Bitmap(width, 1)
                    Using g As Graphics = Graphics.FromImage(shot)
                        g.CopyFromScreen(threads.PointToScreen(New Point(0, 5)), Point.Empty, shot.Size)
                    End Using
                    face = Enumerable.Range(0, width).Count(Function(x) shot.GetPixel(x, 0).ToArgb() = SystemColors.Control.ToArgb())
                End Using
                If face > width \ 3 Then Exit For
                Threading.Thread.Sleep(50)
            Next
            Assert.True(face > width \ 3, $"{face} of {width} pixels show the headers' face")
        Finally
            form.timer1.Enabled = False
            form.timer1.Dispose()
            form.Close()
        End Try
    End Sub

End Class
