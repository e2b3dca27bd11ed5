' Builds 30 temporary subfolders, f00 to f29, types the path of the last one into the folder
' editor on the fifth tab, and sends F4 to whichever control has focus through its protected
' OnKeyDown. The dropped UltraExplorerTree is then expected to have that folder's node selected
' and in view. The finally block deletes the folders.
Imports System.IO
Imports System.Reflection
Imports EditorButtonsDemo
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Xunit

' A typed folder low in a long list, dropped with F4, shows selected inside the tree, which is made shorter than its own height to fit the form.
Public Class DroppedFolderTests
    Implements IDisposable

    Private ReadOnly dialog As New MainDialog()

    Public Sub New()
        dialog.Show()
        dialog.ultraTabControl2.SelectedTab = dialog.ultraTabControl2.Tabs(4)
        Application.DoEvents()
        dialog.ultraTextEditor3.Focus()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialog.Close()
    End Sub

    <Fact>
    Public Sub ATypedFolderLowInTheList_ShowsSelectedInTheDroppedTree()
        Dim top = Path.Combine(Path.GetTempPath(), "DroppedFolder-" & Guid.NewGuid().ToString("N"))
        ' Thirty entries put f29 far down the list, so IsInView holds only if the tree scrolls to
        ' it.
        For i = 0 To 29
            Directory.CreateDirectory(Path.Combine(top, "f" & i.ToString("00")))
        Next
        Try
            dialog.ultraTextEditor3.Text = Path.Combine(top, "f29")
            Dim button = DirectCast(dialog.ultraTextEditor3.ButtonsRight("FolderTree"), DropDownEditorButton)
            ' F4 goes to the focused descendant found by FocusedIn rather than to the editor
            ' itself, because focus can sit on a control nested inside the editor.
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(FolderTreeTests.FocusedIn(dialog), {New KeyEventArgs(Keys.F4)})
            Assert.True(button.IsDroppedDown)
            Dim tree = DirectCast(button.Control, UltraExplorerTree)
            Assert.Equal(Path.Combine(top, "f29"), tree.SelectedNodes(0).FullPath)
            Assert.True(tree.SelectedNodes(0).IsInView)
        Finally
            Directory.Delete(top, True)
        End Try
    End Sub

End Class
