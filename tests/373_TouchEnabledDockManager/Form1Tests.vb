Imports System.IO
Imports Infragistics.Win.UltraWinDock
Imports TouchEnabledDockManager
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As Form1
    Private ReadOnly images As String = Path.GetFullPath(Application.ExecutablePath & "/../../../../Images")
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

    <Fact>
    Public Sub EnableTouchButton_TogglesTheProviderAndNamesTheNextAction()
        form.btnEnableTouch.PerformClick()
        Assert.False(form.UltraTouchProvider1.Enabled)
        Assert.Equal("Enable Touch", form.btnEnableTouch.Text)
        form.btnEnableTouch.PerformClick()
        Assert.Equal("Disable Touch", form.btnEnableTouch.Text)
    End Sub
End Class
