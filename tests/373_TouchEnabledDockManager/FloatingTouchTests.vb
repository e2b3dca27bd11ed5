Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinDock
Imports TouchEnabledDockManager
Imports Xunit

' A pane floated by its caption menu's Floating takes the touch metrics of the form that
' owns its window, and the touch button sizes it too.
Public Class FloatingTouchTests

    <Fact>
    Public Sub FloatingTreePane_IsLargerWithTouchOn()
        ' The form reads Images/Folder.png four folders above the running exe (see Form1Tests).
        Dim images = Path.GetFullPath(Application.ExecutablePath & "/../../../../Images")
        Dim made = Not File.Exists(Path.Combine(images, "Folder.png"))
        If made Then
            Directory.CreateDirectory(images)
            Using b As New Bitmap(4, 4)
                b.Save(Path.Combine(images, "Folder.png"), Imaging.ImageFormat.Png)
            End Using
        End If
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim window = form.UltraDockManager1.PaneFromControl(form.UltraTree1).DockableWindow
            ' The caption's menu button (left of the pin and close buttons, touch sizes), then Floating.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(window, {New MouseEventArgs(MouseButtons.Left, 1, window.Width - 66, 15, 0)})
            Dim menu = DirectCast(GetType(DockableWindow).GetField("paneMenu", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(window), ContextMenuStrip)
            menu.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Floating").PerformClick()
            Application.DoEvents()
            Assert.NotSame(form, form.UltraTree1.FindForm())
            ' The caption above the tree, a node's line.
            Dim sizes = Function() {form.UltraTree1.Top, form.UltraTree1.GetNodeFromPoint(5, 2).Bounds.Height}
            Dim touch = sizes()
            form.UltraDockManager1.PaneFromControl(form.UltraPanel1).Activate()
            form.btnEnableTouch.PerformClick()
            Dim normal = sizes()
            For i = 0 To touch.Length - 1
                Assert.True(touch(i) > normal(i), String.Format("size {0}: {1} with touch, {2} without", i, touch(i), normal(i)))
            Next
        Finally
            form.Close()
            If made Then Directory.Delete(images, True)
        End Try
    End Sub
End Class
