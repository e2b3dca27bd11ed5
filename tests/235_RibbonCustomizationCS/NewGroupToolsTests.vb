' Runs the ribbon customization dialog with the Resizing Demo tab hidden in one case and shown in
' the other. In each case it adds a new tab with Resizing Demo selected and puts Paste and Cut
' into that tab's new group. After the dialog closes, the test waits for the new tab, selects it
' and finds its group box. It then checks that each tool is laid out inside its strip where a hit
' test finds it, and that clicking Paste toggles the manager's StateButtonTool. The dialog is
' driven from a timer because it is modal.
Imports System.Reflection
Imports Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
Imports Infragistics.Win.UltraWinToolbars
Imports Ribbon_Customization_CS
Imports Xunit

''' <summary>A new tab's new group shows the tools put in it (Paste and Cut), whether or not Resizing Demo, which also holds them, is hidden; a click on Paste runs it.</summary>
Public Class NewGroupToolsTests

    Private Shared Function All(root As Control) As Control()
        Return root.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c))).ToArray()
    End Function

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub NewGroup_ShowsPasteAndCut_AndPasteClicks(hideResizingDemo As Boolean)
        Dim form As New frmRibbonCustomize()
        form.Show()
        Application.DoEvents()
        Try
            Dim manager = DirectCast(GetType(frmRibbonCustomize).GetField("ultraToolbarsManager1", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form), UltraToolbarsManager)
            Dim ribbonArea = All(form).Single(Function(c) c.Name = "_frmRibbonCustomize_Toolbars_Dock_Area_Top")
            ' The tab strip is the strip with a Home item; its context menu opens the dialog.
            Dim tabStrip = All(ribbonArea).OfType(Of ToolStrip)().First(Function(s) s.Items.Cast(Of ToolStripItem)().Any(Function(i) i.Text = "Home"))
            tabStrip.ContextMenuStrip.Show(tabStrip, New Point(5, 5))
            Dim timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       Dim dialog = Application.OpenForms.OfType(Of RibbonCustomizationDialog)().FirstOrDefault()
                                       If dialog Is Nothing Then Return
                                       timer.Stop()
                                       Dim control = All(dialog).OfType(Of RibbonCustomizationControl)().Single()
                                       Dim tree = All(control).OfType(Of TreeView)().Single()
                                       ' The node is left checked only when the tab should stay
                                       ' shown.
                                       tree.Nodes("ResizingDemo").Checked = Not hideResizingDemo
                                       tree.SelectedNode = tree.Nodes("ResizingDemo")
                                       ' New Tab is clicked with ResizingDemo selected. The
                                       ' following Add clicks are expected to land in the new
                                       ' tab's group, since the test later looks for both tools
                                       ' there.
                                       All(control).OfType(Of Button)().First(Function(b) b.Text = "New Tab").PerformClick()
                                       For Each caption In {"Paste", "Cut"}
                                           All(control).OfType(Of ListBox)().Single().SelectedItem = caption
                                           All(control).OfType(Of Button)().First(Function(b) b.Text = "Add >>").PerformClick()
                                       Next
                                       dialog.DialogResult = DialogResult.OK
                                   End Sub
            timer.Start()
            tabStrip.ContextMenuStrip.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Customize the Ribbon...").PerformClick()
            timer.Dispose()

            ' The new tab picked, its group shows.
            Dim box As GroupBox = Nothing
            ' Up to 100 tries with a 20 ms sleep and pumped messages between them. Each try
            ' selects the new tab if it is not yet checked, then looks for its visible group box.
            For attempt = 1 To 100
                Application.DoEvents()
                Dim newTab = All(ribbonArea).OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)()).FirstOrDefault(Function(i) i.Text = "New Tab (Custom)")
                If newTab IsNot Nothing AndAlso Not DirectCast(newTab, ToolStripButton).Checked Then newTab.PerformClick()
                box = All(ribbonArea).OfType(Of GroupBox)().FirstOrDefault(Function(b) b.Visible AndAlso b.Text = "New Group (Custom)")
                If box IsNot Nothing Then Exit For
                Threading.Thread.Sleep(20)
            Next
            Assert.NotNull(box)
            Application.DoEvents()
            ' The group box is expected to hold exactly one strip, which carries its tools.
            Dim tools = All(box).OfType(Of ToolStrip)().Single()

            ' Each tool is drawn in the strip where a click finds it.
            For Each caption In {"Paste", "Cut"}
                Dim item = tools.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = caption)
                Assert.True(item.Visible, caption & " is not shown")
                ' Each tool must end within the strip's client width, so it is not cut off.
                Assert.True(item.Bounds.Right <= tools.ClientSize.Width, caption & " lies outside its strip")
                ' A hit test at the centre of the item must return that same item, so a click
                ' there reaches it.
                Assert.Same(item, tools.GetItemAt(New Point(item.Bounds.Left + item.Bounds.Width \ 2, item.Bounds.Top + item.Bounds.Height \ 2)))
            Next

            ' Paste is a StateButtonTool, so one click changes Checked from False to True.
            Dim paste = DirectCast(manager.Tools("Paste"), StateButtonTool)
            Assert.False(paste.Checked)
            tools.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Paste").PerformClick()
            Assert.True(paste.Checked)
        Finally
            form.Close()
        End Try
    End Sub
End Class
