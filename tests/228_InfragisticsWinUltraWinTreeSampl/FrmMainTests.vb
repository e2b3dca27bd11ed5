' Tests for the folder tree and file list sample. Each test gets a fresh temp folder holding three
' files (one byte, 1025 bytes and empty) and two subfolders, plus a shown frmMain; Dispose closes
' the form and deletes the folder with everything in it. Part reads a form field under either its
' plain name or an underscore-prefixed name. FolderNode adds a node for the temp folder under the
' computer node, and Drop hands nodes to the list through its drag-and-drop path. The tests check
' the start state, folder expansion, the groups and items listed for dropped folders, the
' drag-over effect and the file-type filter.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTree.Samples
Imports Xunit

Public Class FrmMainTests
    Implements IDisposable

    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    ''' <summary>
    ''' The "N" format gives 32 hex digits with no hyphens, so each test instance gets its own
    ''' folder.
    ''' </summary>
    Private ReadOnly folder As DirectoryInfo = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "he228-" & Guid.NewGuid().ToString("N")))
    Private ReadOnly form As New frmMain()

    Public Sub New()
        ' A VB array bound is its upper index, so New Byte(0) is 1 byte and New Byte(1024) is 1025
        ' bytes.
        File.WriteAllBytes(Path.Combine(folder.FullName, "a.txt"), New Byte(0) {})
        File.WriteAllBytes(Path.Combine(folder.FullName, "b.png"), New Byte(1024) {})
        File.WriteAllBytes(Path.Combine(folder.FullName, "c.jpg"), New Byte() {})
        folder.CreateSubdirectory("Sub1")
        folder.CreateSubdirectory("Sub2")
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        folder.Delete(True)
    End Sub

    Private Function Part(Of T)(name As String) As T
        ' If(a, b) takes the plain-named field unless that lookup returns Nothing, and falls back
        ' to the underscore-prefixed one.
        Dim field = If(GetType(frmMain).GetField(name, Instance), GetType(frmMain).GetField("_" & name, Instance))
        Return DirectCast(field.GetValue(form), T)
    End Function

    Private ReadOnly Property Tree As UltraTree
        Get
            Return Part(Of UltraTree)("ultraTree1")
        End Get
    End Property

    Private ReadOnly Property List As UltraListView
        Get
            Return Part(Of UltraListView)("ultraListView1")
        End Get
    End Property

    ''' <summary>A node for the test folder beside the drives, as the tree shows folders.</summary>
    Private Function FolderNode() As UltraTreeNode
        ' The node's key is the folder's full path and its text is the folder's name. The list
        ' later keys its group by that same full path, and the DirectoryInfo tag is what the tree
        ' and list code read.
        Dim node = Tree.Nodes(0).Nodes.Add(folder.FullName, folder.Name)
        node.Tag = folder
        Return node
    End Function

    Private Sub Drop(ParamArray nodes() As UltraTreeNode)
        Dim selected As New SelectedNodesCollection()
        For Each node In nodes
            selected.Add(node)
        Next
        Dim data As New DataObject()
        data.SetData(GetType(SelectedNodesCollection), selected)
        ' The selection is packed into a DataObject under the SelectedNodesCollection type and
        ' passed to Control's protected OnDragDrop. The list's drop handling then receives it with
        ' Link as the allowed effect.
        GetType(Control).GetMethod("OnDragDrop", Instance).Invoke(List, {New DragEventArgs(data, 0, 0, 0, DragDropEffects.Link, DragDropEffects.Link)})
    End Sub

    <Fact>
    Public Sub Start_ShowsTheComputerAndItsDrives_AndTheListExplainsItself()
        Dim computer = Tree.Nodes(0)
        Assert.Equal("MyComputer", computer.Key)
        Assert.True(computer.Expanded)
        ' Among the computer's children there must be a drive node whose DirectoryInfo path is
        ' "/".
        Assert.Contains(computer.Nodes, Function(n) TypeOf n.Tag Is DirectoryInfo AndAlso DirectCast(n.Tag, DirectoryInfo).FullName = "/")
        Dim filter = Part(Of ComboBox)("cboFileNameFilter")
        Assert.Equal(7, filter.Items.Count)
        Assert.Equal(0, filter.SelectedIndex)
        Assert.Equal({"FileType", "FileSize", "DateModified"}, List.SubItemColumns.Cast(Of UltraListViewSubItemColumn)().Select(Function(c) c.Key).ToArray())
        Assert.IsType(Of DemoCreationFilter)(List.CreationFilter)
        ' Before anything is dropped, the list's only child element is a text element that
        ' explains what to do.
        Dim message = Assert.IsType(Of TextUIElement)(List.UIElement.ChildElements.Cast(Of UIElement)().Single())
        Assert.StartsWith("Select one or more folders", message.Text)
    End Sub

    <Fact>
    Public Sub ExpandingAFolder_AddsItsSubfolders()
        Dim node = FolderNode()
        ' Setting Expanded is what loads the subfolders, as DirectoryInfo-tagged nodes named Sub1
        ' and Sub2.
        node.Expanded = True
        Assert.Equal({"Sub1", "Sub2"}, node.Nodes.Select(Function(n) n.Text).ToArray())
        Assert.IsType(Of DirectoryInfo)(node.Nodes(0).Tag)
    End Sub

    <Fact>
    Public Sub DroppingFolders_ListsTheirFilesInAGroupEach()
        Dim node = FolderNode()
        Drop(node)
        ' Once files are listed, the list's creation filter is removed.
        Assert.Null(List.CreationFilter)
        Dim group = List.Groups(folder.FullName)
        ' The group caption is the folder name followed by its file count in brackets.
        Assert.Equal(folder.Name & " (3 files)", group.Text)
        ' Items are keyed by their Value, which holds the file name; ToDictionary would throw on a
        ' duplicate name.
        Dim items = List.Items.Cast(Of UltraListViewItem)().ToDictionary(Function(i) CStr(i.Value))
        Assert.Equal({"a.txt", "b.png", "c.jpg"}, items.Keys.OrderBy(Function(k) k).ToArray())
        Assert.Same(group, items("a.txt").Group)
        Assert.Equal("TXT File", items("a.txt").SubItems(List.SubItemColumns("FileType")).Value)
        ' Sizes are whole kilobytes rounded up: 1 byte is 1 KB, 1025 bytes 2 KB, an empty file 0.
        Assert.Equal(1, items("a.txt").SubItems(List.SubItemColumns("FileSize")).Value)
        Assert.Equal(2, items("b.png").SubItems(List.SubItemColumns("FileSize")).Value)
        Assert.Equal(0, items("c.jpg").SubItems(List.SubItemColumns("FileSize")).Value)
    End Sub

    <Fact>
    Public Sub DragOver_OffersALink()
        Dim e As New DragEventArgs(New DataObject(), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        GetType(Control).GetMethod("OnDragOver", Instance).Invoke(List, {e})
        Assert.Equal(DragDropEffects.Link, e.Effect)
    End Sub

    <Fact>
    Public Sub FilterChoice_ListsOnlyFilesOfThatKind_OfTheSelectedFolders()
        Dim node = FolderNode()
        Tree.SelectedNodes.Add(node)
        Dim filter = Part(Of ComboBox)("cboFileNameFilter")
        ' Filter index 1 lists the .png and .jpg files, and index 5 matches none of the three
        ' files.
        filter.SelectedIndex = 1
        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the protected
        ' method is called directly to run the filter handler.
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Instance).Invoke(filter, {EventArgs.Empty})
        Assert.Equal({"b.png", "c.jpg"}, List.Items.Cast(Of UltraListViewItem)().Select(Function(i) CStr(i.Value)).OrderBy(Function(v) v).ToArray())
        Assert.Equal(folder.Name & " (2 files)", List.Groups(folder.FullName).Text)

        filter.SelectedIndex = 5
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Instance).Invoke(filter, {EventArgs.Empty})
        Assert.Empty(List.Items)

        ' All files again, with the singular word for a single file.
        File.Delete(Path.Combine(folder.FullName, "b.png"))
        File.Delete(Path.Combine(folder.FullName, "c.jpg"))
        filter.SelectedIndex = 0
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Instance).Invoke(filter, {EventArgs.Empty})
        ' With only a.txt left, the caption says "1 file".
        Assert.Equal(folder.Name & " (1 file)", List.Groups(folder.FullName).Text)
    End Sub

End Class
