' Checks that dropping tree nodes for two folders onto the main form's list view makes one group
' heading per folder. The test builds a folder tree under the temp path, with one text file in
' each subfolder. It puts nodes tagged with those folders into a DataObject and calls the list's
' protected OnDragDrop by reflection, as a real drop would. It then reads the headings from the
' list's UI elements, and the Finally block closes the form and deletes the tree.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTree.Samples
Imports Xunit

Public Class MultiFolderTests

    ' Two folders dropped together show as two groups, each under its heading, in the list.
    <Fact>
    Public Sub DroppingTwoFolders_ShowsAHeadingForEach()
        ' A GUID in the folder name keeps each run's tree apart from any tree left by an earlier
        ' run.
        Dim root = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "hh228-" & Guid.NewGuid().ToString("N")))
        Dim form As New frmMain()
        Try
            form.Show()
            Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
            ' The list view is a private field of frmMain, so it is read by reflection; if no
            ' field has that name, GetField returns Nothing and this line throws.
            Dim list = DirectCast(GetType(frmMain).GetField("_ultraListView1", flags).GetValue(form), UltraListView)
            Dim selected As New SelectedNodesCollection()
            For Each name In {"one", "two"}
                Dim folder = root.CreateSubdirectory(name)
                File.WriteAllText(Path.Combine(folder.FullName, name & ".txt"), name)
                ' Each node's key is the folder's full path, its text the short name, and its Tag
                ' the DirectoryInfo.
                selected.Add(New UltraTreeNode(folder.FullName, name) With {.Tag = folder})
            Next
            Dim data As New DataObject()
            data.SetData(GetType(SelectedNodesCollection), selected)
            ' OnDragDrop is protected on Control, so it is invoked by reflection, with Link as
            ' both the allowed and the chosen effect.
            GetType(Control).GetMethod("OnDragDrop", flags).Invoke(list, {New DragEventArgs(data, 0, 0, 0, DragDropEffects.Link, DragDropEffects.Link)})
            Dim headings = list.UIElement.ChildElements.Cast(Of UIElement)().OfType(Of UltraListViewGroupUIElement)()
            ' Each group key is expected to be the folder's full path: cutting off the root path
            ' and its separator (root length + 1 characters) leaves "one" or "two", in drop order.
            Assert.Equal({"one", "two"}, headings.Select(Function(h) h.Group.Key.Substring(root.FullName.Length + 1)).ToArray())
            ' Each heading counts its own folder's files only.
            Assert.StartsWith("two (1 ", list.Groups(Path.Combine(root.FullName, "two")).Text)
        Finally
            form.Close()
            root.Delete(True)
        End Try
    End Sub

End Class
