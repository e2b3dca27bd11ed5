' Drives the file-explorer form through its folder tree, navigation bar, list view and context
' menu, against a temporary folder that holds a.txt and Sub\b.txt. xUnit creates a new instance
' for each test, so the constructor builds a fresh folder and form, and Dispose closes the form
' and removes the folder. Most tests call ShowForm first to get past the modal warning raised by
' Load. They then call SelectTestFolder to graft the temp folder under the computer node so that
' the list shows its contents. Input is simulated by invoking the controls' protected On methods
' through reflection.
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.IGControls
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinListView.Samples
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Xunit

Public Class FrmMainTests
    Implements IDisposable

    ''' <summary>
    ''' Lets Raise and the NavigateBy call reach non-public instance methods such as OnMouseDown as
    ''' well as public ones.
    ''' </summary>
    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    ''' <summary>
    ''' The GUID suffix gives each test instance its own folder, so files left by one test don't
    ''' show up in another.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "hj295_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly form As New frmMain()

    ''' <summary>
    ''' Builds the contents the listing assertions expect: a folder Sub holding b.txt, and the file
    ''' a.txt beside it.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(folder, "Sub"))
        File.WriteAllText(Path.Combine(folder, "a.txt"), "hello")
        File.WriteAllText(Path.Combine(folder, "Sub", "b.txt"), "b")
    End Sub

    ''' <summary>
    ''' The recursive delete also removes anything a test added, such as the hundred extra files or
    ''' a renamed c.txt.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        Directory.Delete(folder, True)
    End Sub

    ' Shows the form, answering the warning its Load shows with the given button.
    Private Sub ShowForm(answer As DialogResult)
        ' Show doesn't return while Load's modal warning runs its own message loop, so the timer's
        ' ticks arrive inside that loop. Every 50 ms the handler looks for a modal form other than
        ' the main one, stops itself, and sets DialogResult to the given answer, which closes the
        ' dialog.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub(s, e)
                                   ' ToArray copies the open-forms list first, because closing the
                                   ' dialog changes that collection.
                                   For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                       If open IsNot form AndAlso open.Modal Then
                                           timer.Stop()
                                           open.DialogResult = answer
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            form.Show()
            Application.DoEvents()
        Finally
            ' Stopping in Finally keeps the timer from answering some later dialog if no warning
            ' appeared or Show threw.
            timer.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Calls the named event-raising method with one argument, as real input would, without needing
    ''' the window to have focus or a real mouse.
    ''' </summary>
    Private Shared Sub Raise(control As Object, method As String, e As EventArgs)
        control.GetType().GetMethod(method, Instance).Invoke(control, {e})
    End Sub

    Private ReadOnly Property Menu As IGContextMenu
        Get
            Return form.contextMenu1
        End Get
    End Property

    ''' <summary>
    ''' Single throws when no item, or more than one, has the text, so a renamed or duplicated menu
    ''' entry fails the test at this point.
    ''' </summary>
    Private Function MenuItemNamed(items As Menu.MenuItemCollection, text As String) As MenuItem
        Return items.Cast(Of MenuItem)().Single(Function(m) m.Text = text)
    End Function

    ' A node for the test folder under the computer node, selected (as clicking it does).
    Private Function SelectTestFolder() As UltraTreeNode
        Dim computer = form.tvwFolders.Nodes("Desktop").Nodes("MyComputer")
        computer.Selected = True
        ' The node's key is the folder's full path, which later assertions compare with
        ' ActiveNode.Key. Its Tag holds the DirectoryInfo for the folder.
        Dim node = computer.Nodes.Add(folder, Path.GetFileName(folder))
        node.Tag = New DirectoryInfo(folder)
        ' Adds a matching navigation-bar location under the computer's path, with its Tag pointing
        ' back at the node, so that the bar and the tree refer to the same folder. The back-button
        ' test depends on this link.
        form.unbFolders.FromFullPath(computer.FullPath).Locations.Add(folder, Path.GetFileName(folder)).Tag = node
        ' Selecting the node, as a click would, is what fills the list with the folder's contents.
        node.Selected = True
        Return node
    End Function

    <Fact>
    Public Sub Load_AfterTheWarning_ShowsDesktopAndComputer_AndTheColumns()
        ShowForm(DialogResult.Yes)
        Assert.True(form.Visible)
        Assert.Equal("Computer", form.tvwFolders.Nodes("Desktop").Nodes("MyComputer").Text)
        Assert.Equal(UltraListViewStyle.Details, form.lvwFiles.View)
        Assert.Equal("Desktop", form.unbFolders.RootLocation.Key)
        Assert.Equal(5, form.lvwFiles.SubItemColumns.Count)
    End Sub

    <Fact>
    Public Sub Load_AnsweredNo_ClosesTheForm()
        ShowForm(DialogResult.No)
        ' Both results are accepted: after a No the form may be disposed or only hidden.
        Assert.True(form.IsDisposed OrElse Not form.Visible)
    End Sub

    <Fact>
    Public Sub SelectingComputer_ListsTheDrives_AndAFolder_ListsItsFoldersThenFiles()
        ShowForm(DialogResult.Yes)
        Dim computer = form.tvwFolders.Nodes("Desktop").Nodes("MyComputer")
        computer.Selected = True
        ' Only checks that some child nodes appear, since the drives differ from machine to
        ' machine.
        Assert.NotEmpty(computer.Nodes.Cast(Of UltraTreeNode)())

        SelectTestFolder()
        ' Folders are listed before files, so Sub comes ahead of a.txt.
        Assert.Equal({"Sub", "a.txt"}, form.lvwFiles.Items.Cast(Of UltraListViewItem)().Select(Function(i) i.Text).ToArray())
        ' A file's Type shows its extension, while a folder's Type shows the text File Folder.
        Assert.Equal(".txt", form.lvwFiles.Items(1).SubItems("Type").Value)
        Assert.Equal("File Folder", form.lvwFiles.Items(0).SubItems("Type").Value)
    End Sub

    <Fact>
    Public Sub DoubleClickingAFolder_OpensItsNode()
        ShowForm(DialogResult.Yes)
        SelectTestFolder()
        ' Items(0) is the Sub folder, so the tree's active node becomes the one keyed by Sub's
        ' full path, and the list then shows only b.txt.
        Raise(form.lvwFiles, "OnItemDoubleClick", New ItemDoubleClickEventArgs(form.lvwFiles.Items(0)))
        Assert.Equal(Path.Combine(folder, "Sub"), form.tvwFolders.ActiveNode.Key)
        Assert.Equal({"b.txt"}, form.lvwFiles.Items.Cast(Of UltraListViewItem)().Select(Function(i) i.Text).ToArray())
    End Sub

    <Fact>
    Public Sub ViewMenu_ChangesTheView()
        ShowForm(DialogResult.Yes)
        SelectTestFolder()
        Raise(form.lvwFiles, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 200, 400, 0))
        MenuItemNamed(Menu.MenuItems, "Tiles").PerformClick()
        Assert.Equal(UltraListViewStyle.Tiles, form.lvwFiles.View)
        Assert.Equal(2, form.lvwFiles.Items.Count)
    End Sub

    <Fact>
    Public Sub ArrangeByMenu_SortsByTheColumn_AndShowGroupsGroupsTheItems()
        ShowForm(DialogResult.Yes)
        SelectTestFolder()
        ' Builds the background menu for the current view without a mouse event. Later tests pass
        ' a column or an item instead to build those menus.
        form.PopulateListViewContextMenu(form.lvwFiles.View)
        Dim arrange = MenuItemNamed(Menu.MenuItems, "Arrange Icons By")
        MenuItemNamed(arrange.MenuItems, "Show Groups").PerformClick()
        Assert.True(form.lvwFiles.ShowGroups)
        ' After this single click on Type the test expects descending order, with items grouped
        ' under File Folder first and .txt second.
        MenuItemNamed(arrange.MenuItems, "Type").PerformClick()
        Assert.Equal(Sorting.Descending, form.lvwFiles.SubItemColumns("Type").Sorting)
        Assert.Equal("File Folder", form.lvwFiles.Items(0).Group.Key)
        Assert.Equal(".txt", form.lvwFiles.Items(1).Group.Key)
    End Sub

    <Fact>
    Public Sub ColumnMenu_HidesAColumn()
        ShowForm(DialogResult.Yes)
        ' Passing a column builds the header menu, whose Size entry hides that column in both
        ' details view and tooltips.
        form.PopulateListViewContextMenu(form.lvwFiles.SubItemColumns("Size"))
        MenuItemNamed(Menu.MenuItems, "Size").PerformClick()
        Assert.Equal(DefaultableBoolean.False, form.lvwFiles.SubItemColumns("Size").VisibleInDetailsView)
        Assert.Equal(DefaultableBoolean.False, form.lvwFiles.SubItemColumns("Size").VisibleInToolTip)
    End Sub

    <Fact>
    Public Sub RenameMenu_EditsTheItem_AndApplyingRenamesTheFile()
        ShowForm(DialogResult.Yes)
        SelectTestFolder()
        Dim file = form.lvwFiles.Items(1)
        form.PopulateListViewContextMenu(file)
        ' Delete is expected to be disabled in the menu built for the file item.
        Assert.False(MenuItemNamed(Menu.MenuItems, "Delete").Enabled)
        MenuItemNamed(Menu.MenuItems, "Rename").PerformClick()
        Assert.True(file.IsInEditMode)

        ' An EditorWithText holding the new name stands in for the list's editor. The handler is
        ' expected to rename a.txt on disk and leave ApplyChanges true.
        Dim editor As New EditorWithText()
        editor.Value = "c.txt"
        Dim e As New ItemExitingEditModeEventArgs(file, editor, True)
        Raise(form.lvwFiles, "OnItemExitingEditMode", e)
        Assert.True(e.ApplyChanges)
        Assert.True(IO.File.Exists(Path.Combine(folder, "c.txt")))
        Assert.False(IO.File.Exists(Path.Combine(folder, "a.txt")))
    End Sub

    <Fact>
    Public Sub FolderToolTip_ListsTheFolderContents()
        ShowForm(DialogResult.Yes)
        SelectTestFolder()
        ' The tooltip event for the Sub folder starts with the text Sub; the handler is expected
        ' to put the folder's contents, here b.txt, into ToolTipText.
        Dim e As New ToolTipDisplayingEventArgs(form.lvwFiles.Items(0), Nothing, "Sub")
        Raise(form.lvwFiles, "OnToolTipDisplaying", e)
        Assert.Contains("b.txt", e.ToolTipText)
    End Sub

    <Fact>
    Public Sub LongFolder_InDetails_ShowsAScrollBar_AndTheWheelReachesItsLastItem()
        ' A hundred extra files make the list taller than the control, so details view needs a
        ' vertical scroll bar.
        For i = 0 To 99
            File.WriteAllText(Path.Combine(folder, "f" & i.ToString("000") & ".txt"), "x")
        Next
        ShowForm(DialogResult.Yes)
        SelectTestFolder()
        ' Refresh makes the list lay out and create its scroll bar and item elements before the
        ' checks.
        form.lvwFiles.Refresh()
        Assert.True(form.lvwFiles.Controls.OfType(Of VScrollBar)().Single().Visible)
        Dim last = form.lvwFiles.Items(form.lvwFiles.Items.Count - 1)
        ' The last item has no UI element while it is out of view.
        Assert.Null(last.UIElement)
        For i = 1 To 50
            ' A delta of -120 is one notch downward, and fifty notches are enough to move through
            ' the 102 rows.
            Raise(form.lvwFiles, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 100, 100, -120))
        Next
        Assert.True(last.UIElement.Rect.Bottom <= form.lvwFiles.ClientSize.Height)
    End Sub

    <Fact>
    Public Sub HeaderClick_SortsByTheColumn_AndAgainReversesIt()
        File.WriteAllText(Path.Combine(folder, "b.txt"), "bb")
        ShowForm(DialogResult.Yes)
        SelectTestFolder()
        Dim header = form.lvwFiles.UIElement.GetDescendant(GetType(UltraListViewColumnHeaderUIElement), form.lvwFiles.MainColumn).Rect
        ' Orders items by their drawn Y position rather than by collection order, since the
        ' assertions are about what the user sees.
        Dim shown = Function() form.lvwFiles.Items.Cast(Of UltraListViewItem)().OrderBy(Function(i) i.UIElement.Rect.Y).Select(Function(i) i.Text).ToArray()
        Raise(form.lvwFiles, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, header.X + 5, header.Y + 5, 0))
        Assert.Equal(Sorting.Ascending, form.lvwFiles.MainColumn.Sorting)
        ' The folder stays first in both directions; only the two files swap places.
        Assert.Equal({"Sub", "a.txt", "b.txt"}, shown())
        Raise(form.lvwFiles, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, header.X + 5, header.Y + 5, 0))
        Assert.Equal({"Sub", "b.txt", "a.txt"}, shown())
    End Sub

    <Fact>
    Public Sub BackButtonAndNavigationBar_NavigateToTheirFolders()
        ShowForm(DialogResult.Yes)
        Dim testFolder = SelectTestFolder()
        Raise(form.lvwFiles, "OnItemDoubleClick", New ItemDoubleClickEventArgs(form.lvwFiles.Items(0)))
        Assert.Equal("Sub", form.UltraToolbarsManager1.NavigationToolbar.CurrentItem.Text)

        ' NavigateBy(-1) is the back step from Sub, so the test folder's node should be the only
        ' selected node again and show its two items.
        GetType(NavigationToolbar).GetMethod("NavigateBy", Instance).Invoke(form.UltraToolbarsManager1.NavigationToolbar, {-1})
        Assert.Same(testFolder, form.tvwFolders.SelectedNodes.Cast(Of UltraTreeNode)().Single())
        Assert.Equal(2, form.lvwFiles.Items.Count)

        ' Setting the bar's location to the computer's path is expected to select the computer
        ' node in the tree.
        form.unbFolders.SelectedLocation = form.unbFolders.FromFullPath(form.tvwFolders.Nodes("Desktop").Nodes("MyComputer").FullPath)
        Assert.Equal("MyComputer", form.tvwFolders.SelectedNodes.Cast(Of UltraTreeNode)().Single().Key)
    End Sub

    <Fact>
    Public Sub FileSystemSupport_NamesAttributesAndTypes_AndRefusesABadName()
        Dim support As New FileSystemSupport()
        ' Each set attribute adds its letter, in the order ReadOnly R, Hidden H, Archive A.
        Assert.Equal("RHA", support.GetDisplayString(FileAttributes.ReadOnly Or FileAttributes.Hidden Or FileAttributes.Archive))
        ' The expected text for a fixed drive ends with a space.
        Assert.Equal("Local Disc ", support.GetDisplayString(Samples.DriveType.Fixed))
        Dim item As New UltraListViewItem("a.txt", Nothing) With {.Tag = New FileInfo(Path.Combine(folder, "a.txt"))}
        ' A name containing a slash is refused with False. The item's FileInfo still points at
        ' a.txt, which the delete then removes.
        Assert.False(support.RenameFileSystemObject(item, "bad/name"))
        Assert.True(support.DeleteFileSystemObject(item))
        Assert.False(IO.File.Exists(Path.Combine(folder, "a.txt")))
    End Sub

    <Fact>
    Public Sub ByMouse_TheListShowsTheFolder_AClickSelects_AClickOnTheActiveItemRenamesIt_ADoubleClickOpensAFolder()
        ShowForm(DialogResult.Yes)
        ' The navigation bar sits three parents below a toolbar dock area, and the list must fill
        ' its parent's client area.
        Assert.IsType(Of UltraToolbarsDockArea)(form.unbFolders.Parent.Parent.Parent)
        Assert.Equal(form.lvwFiles.Parent.ClientSize, form.lvwFiles.Size)
        SelectTestFolder()

        Dim item = form.lvwFiles.Items(1)
        Dim row = item.UIElement.Rect
        ' Both presses land 30 pixels into the middle of the row: the first makes the item active,
        ' and the second, on the now active item, starts a rename.
        Dim click As New MouseEventArgs(MouseButtons.Left, 1, row.X + 30, row.Y + row.Height \ 2, 0)
        Raise(form.lvwFiles, "OnMouseDown", click)
        Assert.Same(item, form.lvwFiles.ActiveItem)
        Raise(form.lvwFiles, "OnMouseDown", click)
        ' The edit begins once the double-click time passes with no second click.
        Dim endAt = DateTime.Now.AddSeconds(10)
        ' Pumps messages for up to ten seconds until the list hosts a TextBox editor; Single below
        ' fails if none appeared.
        While Not form.lvwFiles.Controls.OfType(Of TextBox)().Any() AndAlso DateTime.Now < endAt
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Dim box = form.lvwFiles.Controls.OfType(Of TextBox)().Single()
        box.Text = "c.txt"
        ' Enter commits the edit, which renames a.txt to c.txt both on disk and in the item's
        ' text.
        Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.True(File.Exists(Path.Combine(folder, "c.txt")))
        Assert.Equal("c.txt", item.Text)

        row = form.lvwFiles.Items(0).UIElement.Rect
        ' Unlike the raised OnItemDoubleClick used elsewhere, this double-click goes through the
        ' list's hit testing at Sub's row to open the folder.
        Raise(form.lvwFiles, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, row.X + 30, row.Y + row.Height \ 2, 0))
        Assert.Equal(Path.Combine(folder, "Sub"), form.tvwFolders.ActiveNode.Key)
        Assert.Equal({"b.txt"}, form.lvwFiles.Items.Cast(Of UltraListViewItem)().Select(Function(i) i.Text).ToArray())
    End Sub

End Class
