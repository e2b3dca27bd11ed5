' Tests of the touch sample's list view and tree: Run supplies the folder image the form loads,
' shows a TouchForm and hands it to the check. The tests drive the touch button, style combos,
' check boxes and tree clicks, then read the resulting settings or element sizes back. Sizes are
' compared between touch on and off rather than against fixed pixel values. The tree tests select
' the second tab first, and refresh the tree before reading node bounds.
Imports System.IO
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree
Imports TouchEnabledListViewAndTree.VB
Imports Xunit

Public Class TouchFormTests

    ' The form reads Images/Folder.png four folders above the running exe's path; under the test
    ' runner that is beside the runner's package, so the test puts a blank image there while it runs.
    Private Shared Sub Run(ByVal check As Action(Of TouchForm))
        ' GetFullPath folds each ".." into the path, the first one dropping the exe's file name,
        ' so C:\a\b\c\d\app.exe would give C:\a\Images.
        Dim images = Path.GetFullPath(Application.ExecutablePath & "/../../../../Images")
        Dim image = Path.Combine(images, "Folder.png")
        ' made records whether this run created the image, so the Images folder is deleted in
        ' Finally only in that case.
        Dim made = Not File.Exists(image)
        If made Then
            Directory.CreateDirectory(images)
            ' A blank 4 by 4 bitmap saved as PNG is the whole image the form gets to load.
            Using b As New Bitmap(4, 4)
                b.Save(image, Imaging.ImageFormat.Png)
            End Using
        End If
        Dim form As New TouchForm()
        Try
            form.Show()
            check(form)
        Finally
            form.Close()
            If made Then Directory.Delete(images, True)
        End Try
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_ListsTheDrivesFoldersAndTheLibrary()
        Run(Sub(form)
                ' The list is expected to open on the root of the drive the exe runs from: its
                ' first item is keyed by the first folder there, typed "File Folder" and given an
                ' image, and there are at least as many items as folders.
                Dim root = Path.GetPathRoot(Application.ExecutablePath)
                Dim folders = New DirectoryInfo(root).GetDirectories()
                Dim first = form.UltraListView1.Items(0)
                Assert.Equal(folders(0).FullName, first.Key)
                Assert.Equal("File Folder", first.SubItems("FileType").Value)
                Assert.NotNull(first.Appearance.Image)
                Assert.True(form.UltraListView1.Items.Count >= folders.Length)
                Assert.IsType(Of List(Of Infragistics.Extension.Models.LibraryCategory))(form.UltraTree1.DataSource)
                Assert.Equal(UltraListViewStyle.Icons, form.UltraListView1.View)
            End Sub)
    End Sub

    <Fact>
    Public Sub EnableTouch_TogglesTouchAndTheButtonText()
        Run(Sub(form)
                ' Touch starts enabled, so the first click turns it off and makes the button offer
                ' "Enable Touch", and the second click restores both.
                form.btnEnableTouch.PerformClick()
                Assert.False(form.UltraTouchProvider1.Enabled)
                Assert.Equal("Enable Touch", form.btnEnableTouch.Text)
                form.btnEnableTouch.PerformClick()
                Assert.True(form.UltraTouchProvider1.Enabled)
                Assert.Equal("Disable Touch", form.btnEnableTouch.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub EnableTouch_MakesTheItemsAndNodesSmaller_ThenLargerAgain()
        Run(Sub(form)
                ' Reads item 1's element rectangle anew at each call, so it can be compared before
                ' and after the toggles.
                Dim item = Function() form.UltraListView1.Items(1).UIElement.Rect
                Dim touchItem = item()
                form.btnEnableTouch.PerformClick()
                Assert.True(item().Width < touchItem.Width)
                Dim tabs = Find(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(form, "UltraTabControl1")
                ' The tree is on the second tab, which is selected and refreshed before node 1's
                ' top is read with touch off; turning touch back on must push that node lower and
                ' bring the list item back to its first size.
                tabs.SelectedTab = tabs.Tabs(1)
                form.UltraTree1.Refresh()
                Dim nodeTop = form.UltraTree1.Nodes(1).Bounds.Top
                form.btnEnableTouch.PerformClick()
                form.UltraTree1.Refresh()
                Assert.True(form.UltraTree1.Nodes(1).Bounds.Top > nodeTop)
                Assert.Equal(touchItem, item())
            End Sub)
    End Sub

    <Fact>
    Public Sub ListViewStyleAndCheckBoxes_SetTheListView()
        Run(Sub(form)
                ' Index 0 of the style combo gives the Details view; the checkbox option sets the
                ' box style in both the Details and List settings, and clearing it gives None.
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(form, "UltraComboEditor_UltraListViewStyle").SelectedIndex = 0
                Assert.Equal(UltraListViewStyle.Details, form.UltraListView1.View)
                Find(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(form, "UltraCheckEditor_EnableCheckboxes").Checked = True
                Assert.Equal(CheckBoxStyle.CheckBox, form.UltraListView1.ViewSettingsDetails.CheckBoxStyle)
                Assert.Equal(CheckBoxStyle.CheckBox, form.UltraListView1.ViewSettingsList.CheckBoxStyle)
                Find(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(form, "UltraCheckEditor_EnableCheckboxes").Checked = False
                Assert.Equal(CheckBoxStyle.None, form.UltraListView1.ViewSettingsList.CheckBoxStyle)
            End Sub)
    End Sub

    <Fact>
    Public Sub TreeCombos_SetTheViewAndNodeStyles()
        Run(Sub(form)
                ' Index 2 of the tree view combo gives OutlookExpress, and index 1 of the node
                ' style combo gives CheckBox.
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(form, "UltraComboEditor_UltraTreeViewStyle").SelectedIndex = 2
                Assert.Equal(ViewStyle.OutlookExpress, form.UltraTree1.ViewStyle)
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(form, "UltraComboEditor_UltraTreeNodeStyle").SelectedIndex = 1
                Assert.Equal(NodeStyle.CheckBox, form.UltraTree1.Override.NodeStyle)
            End Sub)
    End Sub

    <Fact>
    Public Sub OptionButtonNodes_AClickChecksTheNodeAndClearsItsSiblings()
        Run(Sub(form)
                Dim tree = form.UltraTree1
                Dim tabs = Find(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(form, "UltraTabControl1")
                tabs.SelectedTab = tabs.Tabs(1)
                ' The NodeStyle.OptionButton value itself is used as the combo's index.
                Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(form, "UltraComboEditor_UltraTreeNodeStyle").SelectedIndex = NodeStyle.OptionButton
                ' For each line under the node client area, the last element of its first child is
                ' taken as that node's box, in node order.
                Dim boxes = tree.UIElement.GetDescendant(GetType(NodeClientAreaUIElement)).ChildElements.Select(Function(line) line.ChildElements(0).ChildElements.Last()).ToList()
                Dim press = Sub(i As Integer)
                                Dim box = boxes(i).Rect
                                ' A left press 6 pixels inside the box's top left corner is sent
                                ' through the protected OnMouseDown.
                                GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(tree, New Object() {New MouseEventArgs(MouseButtons.Left, 1, box.X + 6, box.Y + 6, 0)})
                            End Sub
                ' The second press checks node 1 and must clear node 0, its sibling, checked by
                ' the first.
                press(0)
                press(1)
                Assert.Equal(CheckState.Unchecked, tree.Nodes(0).CheckedState)
                Assert.Equal(CheckState.Checked, tree.Nodes(1).CheckedState)
            End Sub)
    End Sub

End Class
