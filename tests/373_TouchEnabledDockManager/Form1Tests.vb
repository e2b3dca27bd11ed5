' Builds a fresh Form1 for each test in the constructor and closes it in Dispose, since xUnit
' creates a new class instance for every test and disposes it afterwards. The tests check what the
' form puts up after loading (three MDI children, the drive-root listing, the docked tab group)
' and then drive the dock manager through protected mouse handlers via Raise. The assembly
' attribute turns off parallel runs because every test shows real forms and may create and delete
' the same Images folder.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinDock
Imports TouchEnabledDockManager
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As Form1
    ''' <summary>
    ''' For C:\a\b\c\d\app.exe the four ".." steps drop app.exe, d, c and b, giving C:\a\Images.
    ''' </summary>
    Private ReadOnly images As String = Path.GetFullPath(Application.ExecutablePath & "/../../../../Images")
    ''' <summary>
    ''' Set when Folder.png was missing and this instance wrote it; Dispose deletes the whole Images
    ''' folder only in that case.
    ''' </summary>
    Private ReadOnly made As Boolean

    ' The form reads Images/Folder.png four folders above the running exe's path; under the test
    ' runner that is beside the runner's package, so the test puts a blank image there while it runs.
    Public Sub New()
        Dim image = Path.Combine(images, "Folder.png")
        made = Not File.Exists(image)
        If made Then
            Directory.CreateDirectory(images)
            Using b As New Bitmap(4, 4)
                b.Save(image, Imaging.ImageFormat.Png)
            End Using
        End If
        form = New Form1()
        form.Show()
        ' Pumping messages once after Show lets pending layout and painting run before any test
        ' reads sizes or visibility.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        If made Then Directory.Delete(images, True)
    End Sub

    <Fact>
    Public Sub Load_OpensThreeMdiChildren()
        Dim titles = form.MdiChildren.OfType(Of MdiForm)().Select(Function(c) c.Text).ToArray()
        Assert.Equal({"Mdi Form 1", "Mdi Form 2", "Mdi Form 3"}, titles)
    End Sub

    <Fact>
    Public Sub Load_ListsTheDriveRootWithTheFolderImage()
        Dim root As New DirectoryInfo(Path.GetPathRoot(Application.ExecutablePath))
        ' The expected count is the root's subfolders plus its files, so the list must hold
        ' exactly one item per entry.
        Assert.Equal(root.GetDirectories().Length + root.GetFiles().Length, form.UltraListView1.Items.Count)
        Assert.NotNull(form.UltraListView1.Appearances("Folder").Image)
    End Sub

    <Fact>
    Public Sub Load_DocksTheTreeTheListAndTheButtonPanelAsTabs()
        Dim tree = form.UltraDockManager1.PaneFromControl(form.UltraTree1)
        Dim panel = form.UltraDockManager1.PaneFromControl(form.UltraPanel1)
        Assert.Equal("Tree", tree.Text)
        Assert.Equal("Touch", panel.Text)
        Assert.Same(tree.Parent, panel.Parent)
        Assert.Equal(3, tree.Parent.Panes.Count)
        Assert.Equal(250, tree.DockAreaPane.Size.Width)
    End Sub

    Private Shared Sub Raise(control As Control, method As String, e As EventArgs)
        ' Passing the argument's runtime type selects the overload that takes it, e.g.
        ' OnMouseDown(MouseEventArgs).
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    <Fact>
    Public Sub TabStrip_ShowsTheClickedTabsPane_BesideTheMdiArea()
        Dim tree = form.UltraDockManager1.PaneFromControl(form.UltraTree1)
        Dim area = DirectCast(tree.DockableWindow.Parent, WindowDockingArea)
        Assert.Equal(DockStyle.Left, area.Dock)
        Assert.Equal(250, area.Width)
        ' The docking area must end at or before the MDI client's left edge, so it sits beside
        ' that area rather than over it.
        Assert.True(area.Right <= form.Controls.OfType(Of MdiClient)().Single().Left)
        Assert.True(form.UltraTree1.Visible)
        Assert.False(form.UltraPanel1.Visible)
        ' The third of the three tabs along the area's foot.
        Raise(area, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, area.Width * 5 \ 6, area.Height - 5, 0))
        Assert.True(form.UltraPanel1.Visible)
        Assert.False(form.UltraTree1.Visible)
    End Sub

    <Fact>
    Public Sub CaptionMenuButton_AutoHide_PutsThePaneOnATabAtTheLeftEdge()
        Dim tree = form.UltraDockManager1.PaneFromControl(form.UltraTree1)
        Dim window = tree.DockableWindow
        ' The menu button is left of the pin and close buttons (24 pixels each, with 2 between, while touch is enabled).
        Raise(window, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, window.Width - 66, 15, 0))
        ' The menu is read from the window's private paneMenu field, so the press on the menu
        ' button must come first.
        Dim menu = DirectCast(GetType(DockableWindow).GetField("paneMenu", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(window), ContextMenuStrip)
        menu.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Auto Hide").PerformClick()
        Assert.False(tree.Pinned)
        ' An unpinned tab area wider than 1 px shows that a tab for the pane now sits on the
        ' form's left edge.
        Assert.True(form._Form1UnpinnedTabAreaLeft.Width > 1)
        Assert.True(form.UltraListView1.Visible)
        Assert.False(form.UltraTree1.Visible)
    End Sub

    <Fact>
    Public Sub EnableTouchButton_TogglesTheProviderAndNamesTheNextAction()
        ' Activating the Touch pane makes its panel visible; PerformClick does nothing on a button
        ' that cannot be selected, so without this the clicks would not reach the handler.
        form.UltraDockManager1.PaneFromControl(form.UltraPanel1).Activate()
        form.btnEnableTouch.PerformClick()
        ' Touch starts enabled, so the first click turns the provider off and the button then
        ' offers the opposite action; the second click restores both.
        Assert.False(form.UltraTouchProvider1.Enabled)
        Assert.Equal("Enable Touch", form.btnEnableTouch.Text)
        form.btnEnableTouch.PerformClick()
        Assert.Equal("Disable Touch", form.btnEnableTouch.Text)
    End Sub
End Class
