Imports System.IO
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' Fills the tree with the folders of the file system: a computer node with the drives below it,
''' each folder's subfolders loaded when it first expands. Each folder node holds its
''' DirectoryInfo in Tag. Several folders can be selected and dragged out of the tree together.
''' </summary>
Public Class FileSystemSupport

    Private Const ComputerKey As String = "MyComputer"

    Private ReadOnly tree As UltraTree
    Private ReadOnly images As New ImageManager()

    Public Sub New(ByVal tree As UltraTree)
        If tree Is Nothing Then
            Throw New ArgumentNullException("tree")
        End If
        Me.tree = tree
    End Sub

    ''' <summary>Shows the computer and its drives, and hooks the tree's expanding and dragging.</summary>
    Public Sub Load()
        Me.tree.Nodes.Clear()
        Me.tree.Override.SelectionType = SelectType.Extended
        ' A folder's subfolders are only looked at when it expands, so every folder offers one.
        Me.tree.Override.ShowExpansionIndicator = ShowExpansionIndicator.CheckOnExpand

        Dim computer As UltraTreeNode = Me.tree.Nodes.Add(ComputerKey, Environment.MachineName)
        computer.LeftImages.Add(Me.images.GetBitmap(ImageName.MyComputer))
        For Each drive As DriveInfo In DriveInfo.GetDrives()
            If drive.IsReady Then
                Me.AddFolderNode(computer.Nodes, drive.RootDirectory, drive.Name)
            End If
        Next
        computer.Expanded = True

        RemoveHandler Me.tree.BeforeExpand, AddressOf Me.OnBeforeExpand
        AddHandler Me.tree.BeforeExpand, AddressOf Me.OnBeforeExpand
        RemoveHandler Me.tree.SelectionDragStart, AddressOf Me.OnSelectionDragStart
        AddHandler Me.tree.SelectionDragStart, AddressOf Me.OnSelectionDragStart
    End Sub

    ''' <summary>Adds a node for the folder (keyed by its full path) and returns it.</summary>
    Private Function AddFolderNode(ByVal nodes As TreeNodesCollection, ByVal folder As DirectoryInfo, ByVal text As String) As UltraTreeNode
        Dim node As UltraTreeNode = nodes.Add(folder.FullName, text)
        node.Tag = folder
        node.LeftImages.Add(Me.images.GetBitmap(ImageName.Folder))
        Return node
    End Function

    ''' <summary>The first expansion of a folder adds its subfolders; folders it may not read stay empty.</summary>
    Private Sub OnBeforeExpand(ByVal sender As Object, ByVal e As CancelableNodeEventArgs)
        Dim folder As DirectoryInfo = TryCast(e.TreeNode.Tag, DirectoryInfo)
        If folder Is Nothing OrElse e.TreeNode.Nodes.Count > 0 Then
            Return
        End If

        Dim subFolders() As DirectoryInfo = Nothing
        Try
            subFolders = folder.GetDirectories()
        Catch ex As UnauthorizedAccessException
        Catch ex As IOException
        End Try
        If subFolders Is Nothing Then
            Return
        End If

        Array.Sort(subFolders, Function(a, b) String.Compare(a.Name, b.Name, StringComparison.CurrentCultureIgnoreCase))
        For Each subFolder As DirectoryInfo In subFolders
            Me.AddFolderNode(e.TreeNode.Nodes, subFolder, subFolder.Name)
        Next
    End Sub

    ''' <summary>Dragging the selected folders hands their collection to the drop target.</summary>
    Private Sub OnSelectionDragStart(ByVal sender As Object, ByVal e As EventArgs)
        If Me.tree.SelectedNodes.Count > 0 Then
            Me.tree.DoDragDrop(Me.tree.SelectedNodes, DragDropEffects.Link Or DragDropEffects.Copy)
        End If
    End Sub

End Class
