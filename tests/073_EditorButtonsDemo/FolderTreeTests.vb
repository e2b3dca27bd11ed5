' Tests the folder editor's dropped tree by sending keys to the protected OnKeyDown of whichever
' control currently has focus, so keys follow focus from the editor into the dropped tree.
' FocusedIn is shared and is also called by DroppedFolderTests and DropDownTests. One test moves
' from the first top-level node to the second and takes it with Enter. The other builds a
' temporary top\inner\leaf folder, types inner, drops the tree with F4, expands with Right and
' walks Down to leaf.
Imports System.IO
Imports System.Reflection
Imports EditorButtonsDemo
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Xunit

' The dropped folder tree takes the keyboard (arrows move the selection, Enter takes the folder), and
' lists folders below the top level: a typed deeper path is selected on F4 and its folder expands to its subfolders.
Public Class FolderTreeTests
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

    ''' <summary>
    ''' Depth-first search that returns the first focused control below parent, never parent itself.
    ''' Children are tried in Controls order, and each child's whole subtree is searched before its
    ''' next sibling. Returns Nothing when no descendant has focus.
    ''' </summary>
    Friend Shared Function FocusedIn(parent As Control) As Control
        For Each child As Control In parent.Controls
            Dim found = If(child.Focused, child, FocusedIn(child))
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>A key press goes to the control that has the keyboard.</summary>
    Private Sub Press(key As Keys)
        Dim target = FocusedIn(dialog)
        ' Fails with a clear assertion instead of a null reference when nothing in the dialog
        ' holds focus.
        Assert.NotNull(target)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {New KeyEventArgs(key)})
    End Sub

    Private Function TreeButton() As DropDownEditorButton
        Return DirectCast(dialog.ultraTextEditor3.ButtonsRight("FolderTree"), DropDownEditorButton)
    End Function

    <Fact>
    Public Sub DownAndEnter_InTheDroppedTree_PutTheNextFolderIntoTheEditor()
        Dim tree = DirectCast(TreeButton().Control, UltraExplorerTree)
        Assert.True(tree.Nodes.Count > 1)
        ' The test relies on F4 selecting the node whose path was typed, so one Down lands on node
        ' 1.
        dialog.ultraTextEditor3.Text = tree.Nodes(0).FullPath
        Press(Keys.F4)
        Assert.True(TreeButton().IsDroppedDown)
        Press(Keys.Down)
        Press(Keys.Enter)
        Assert.False(TreeButton().IsDroppedDown)
        Assert.Equal(tree.Nodes(1).FullPath, dialog.ultraTextEditor3.Text)
    End Sub

    <Fact>
    Public Sub ATypedDeeperFolder_IsSelectedOnF4_AndExpandsToItsSubfolders()
        Dim top = Path.Combine(Path.GetTempPath(), "FolderTree-" & Guid.NewGuid().ToString("N"))
        Dim inner = Path.Combine(top, "inner")
        Directory.CreateDirectory(Path.Combine(inner, "leaf"))
        Try
            dialog.ultraTextEditor3.Text = inner
            Press(Keys.F4)
            Dim tree = DirectCast(TreeButton().Control, UltraExplorerTree)
            Assert.Equal(inner, tree.SelectedNodes(0).FullPath)
            ' Right expands the selected inner node so that Down reaches its only child, leaf.
            Press(Keys.Right)
            Press(Keys.Down)
            Press(Keys.Enter)
            Assert.Equal(Path.Combine(inner, "leaf"), dialog.ultraTextEditor3.Text)
        Finally
            Directory.Delete(top, True)
        End Try
    End Sub

End Class
