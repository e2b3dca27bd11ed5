Imports System.Reflection
Imports Infragistics.Win.UltraWinToolbars
Imports ProcessViewer_VB
Imports Xunit

Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    Public Sub New()
        ' The tests run the load timer's handler themselves (LoadProcesses), not at the timer's moment: the timer
        ' runs from the form's construction (on a busy machine it can tick before the form has its window) and
        ' again from its activation in Show.
        form.timer1.Enabled = False
        form.Show()
        form.timer1.Enabled = False
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form's load timer outlives the form (it belongs to no container): stop it, or it keeps
        ' posting to the closed form for the rest of the run.
        form.timer1.Enabled = False
        form.timer1.Dispose()
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Runs the load timer's handler the way its Elapsed event does. On this runtime a process of the
    ''' machine that exits while the handler lists it makes the handler throw; the list is then loaded again,
    ''' until one pass meets no such exit.</summary>
    Private Sub LoadProcesses()
        For attempt = 1 To 200
            Try
                GetType(Form1).GetMethod("timer1_Elapsed", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {Nothing, Nothing})
                Return
            Catch e As TargetInvocationException When TypeOf e.InnerException Is InvalidOperationException AndAlso attempt < 200
                Find(Of ListView)("lvProcesses").Items.Clear()
                GetType(Form1).GetField("processesLoaded", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(form, False)
            End Try
        Next
    End Sub

    ''' <summary>Clicks the tool the way a click on the toolbar does.</summary>
    Private Sub Click(toolKey As String)
        GetType(UltraToolbarsManager).GetMethod("ClickTool", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.ultraToolbarsManager1, New Object() {form.ultraToolbarsManager1.Tools(toolKey)})
    End Sub

    <Fact>
    Public Sub Timer_ListsProcesses_AndSelectingOneShowsItInPropertyPane()
        LoadProcesses()
        Dim processes = Find(Of ListView)("lvProcesses")
        ' A tick of the load timer that the form's activation started may still be on its way: wait until the list is loaded and ready.
        Dim waited = Stopwatch.StartNew()
        While form.ultraStatusBar1.Panels(0).Text <> "Ready" AndAlso waited.ElapsedMilliseconds < 10000
            Application.DoEvents()
        End While
        Assert.True(processes.Items.Count > 0)
        Assert.Equal("Ready", form.ultraStatusBar1.Panels(0).Text)

        Dim own = processes.Items.Cast(Of ListViewItem)().First(Function(i) CInt(i.Tag) = Process.GetCurrentProcess().Id)
        own.Selected = True
        Application.DoEvents()
        ' The pane names the process; its modules are listed (a detail this runtime cannot read
        ' shows the process as unavailable instead of its properties).
        Assert.StartsWith("Process: " & own.Text, form.ultraDockManager1.ControlPanes("property_grid").Text)
        Assert.True(Find(Of ListView)("lvModules").Items.Count > 0)
    End Sub

    <Fact>
    Public Sub Panes_SitBesideTheProcessList_AndTheThreadsTabShowsTheThreads()
        Dim bounds = Function(c As Control) form.RectangleToClient(c.RectangleToScreen(c.ClientRectangle))
        Dim processes = Find(Of ListView)("lvProcesses")
        Dim grid = Find(Of PropertyGrid)("propertyGrid1")
        Dim modules = Find(Of ListView)("lvModules")
        Dim threads = Find(Of ListView)("lvThreads")
        Assert.True(grid.Visible AndAlso modules.Visible AndAlso Not threads.Visible)
        Assert.True(bounds(grid).Left >= bounds(processes).Right)
        Assert.True(bounds(modules).Top >= bounds(processes).Bottom)
        ' The modules and threads panes are tabs along the bottom area's foot: a click on the second shows the threads.
        Dim area = form.WindowDockingArea2
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(area, {New MouseEventArgs(MouseButtons.Left, 1, area.Width * 3 \ 4, area.Height - 8, 0)})
        Assert.True(threads.Visible AndAlso Not modules.Visible)
    End Sub

    <Fact>
    Public Sub FormatToolbar_SetsFontStyleAndSize()
        Dim manager = form.ultraToolbarsManager1
        Click("Bold")
        Assert.True(form.Font.Bold)
        DirectCast(manager.Tools("FontSize"), ComboBoxTool).Text = "12"
        Assert.Equal(12.0F, form.Font.Size)
    End Sub

    <Fact>
    Public Sub ViewMenu_ClosesAndReopensPanes()
        Dim tool = DirectCast(form.ultraToolbarsManager1.Tools("Loaded Modules"), StateButtonTool)
        Click("Loaded Modules")
        Assert.False(tool.Checked)
        Assert.True(form.ultraDockManager1.ControlPanes("loaded_modules").Closed)
        Click("Loaded Modules")
        Assert.False(form.ultraDockManager1.ControlPanes("loaded_modules").Closed)
    End Sub

End Class
