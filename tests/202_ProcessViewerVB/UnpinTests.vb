' Checks that unpinning the threads pane puts its tab on the form's left side and that pressing
' that tab flies the pane out, showing the threads list. The load timer is kept off so ticks don't
' change the form during the test.
Imports System.Reflection
Imports Infragistics.Win.UltraWinDock
Imports ProcessViewer_VB
Imports Xunit

' An unpinned pane stays reachable as a tab on its side, which slides it out.
Public Class UnpinTests

    <Fact>
    Public Sub UnpinningActiveThreads_ShowsItsTabOnItsSide_WhichFliesItOut()
        Dim form As New Form1()
        Try
            ' Disabled before Show and again after it, since showing the form can start the timer
            ' again.
            form.timer1.Enabled = False
            form.Show()
            form.timer1.Enabled = False
            Application.DoEvents()
            Dim threads As ListView = DirectCast(form.Controls.Find("lvThreads", True).Single(), ListView)
            Dim pane As DockableControlPane = form.ultraDockManager1.ControlPanes.Cast(Of DockableControlPane)().Single(Function(p) p.Control Is threads)
            pane.Unpin()
            Application.DoEvents()
            Dim tabArea As UnpinnedTabArea = form._Form1UnpinnedTabAreaLeft
            Assert.Equal(DockStyle.Left, tabArea.Dock)
            Assert.True(tabArea.Width > 0)
            ' The press lands at the tab area's horizontal middle and 20 pixels from its top,
            ' within the threads pane's tab.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabArea, New Object() {New MouseEventArgs(MouseButtons.Left, 1, tabArea.Width \ 2, 20, 0)})
            Application.DoEvents()
            ' The list becomes visible only once the pane has flown out.
            Assert.True(threads.Visible)
        Finally
            form.timer1.Enabled = False
            ' Disposing the timer stops its ticks once the form is gone.
            form.timer1.Dispose()
            form.Close()
        End Try
    End Sub

End Class
