' Shows the properties of an assigned object as a tree with a name column, a value column and a
' hidden description column, and expands class-typed values into child nodes recursively. Setting
' SelectedObject or clicking the Categorized or Alphabetic tool rebuilds the whole tree through
' PopulateTree, which first drops the cached ReflectionSupport and the list of expanded objects.
' In categorized mode, category nodes keyed by category name are created first, and property nodes
' are then placed under them. AddSubObjects and VerifySubObject share the job of stopping endless
' recursion: each instance is expanded once per rebuild, and a value already held by an ancestor
' node is not added again. Selecting a property node copies its text and description into the two
' labels.
Imports Infragistics.Win.UltraWinTree

Public Class UltraTreePropertyGrid

    Private _selectedObject As Object = Nothing
    ''' <summary>
    ''' Cached reflection helper for _selectedObject; it is created lazily by the ReflectionSupport
    ''' property and reset by PopulateTree, so after a rebuild it always describes the current
    ''' object.
    ''' </summary>
    Private _reflectionSupport As UltraTreePropertyGrid_UserControl.ReflectionSupport = Nothing
    ''' <summary>
    ''' False means alphabetic layout; only the toolbar click handler changes it.
    ''' </summary>
    Private categorized As Boolean = False
    ''' <summary>
    ''' Instances already expanded during the current rebuild, matched by reference, so two equal
    ''' but distinct objects are each expanded.
    ''' </summary>
    Private _expandedObjects As New System.Collections.Generic.List(Of Object)

#Region " Public Properties "

    ''' <summary>
    ''' This object's members will be displayed as nodes in the ultraTree control
    ''' </summary>
    Public Property SelectedObject() As Object
        Get
            Return _selectedObject
        End Get
        Set(ByVal Value As Object)
            _selectedObject = Value
            ' Every assignment rebuilds the tree, even when the same object is assigned again;
            ' assigning Nothing leaves the tree with no nodes or columns.
            PopulateTree()
        End Set
    End Property

    Public ReadOnly Property ReflectionSupport() As UltraTreePropertyGrid_UserControl.ReflectionSupport
        Get
            ' Returns Nothing while no object is selected; otherwise the helper is built on first
            ' access.
            If _reflectionSupport Is Nothing AndAlso _selectedObject IsNot Nothing Then
                _reflectionSupport = New ReflectionSupport(_selectedObject)
            End If
            Return _reflectionSupport
        End Get
    End Property

#End Region

#Region " Private Procedures "

    Private Sub PopulateTree()
        Cursor.Current = Cursors.WaitCursor
        Me.ultraTree1.Nodes.Clear()
        Dim rootColumnSet As UltraTreeColumnSet = Me.ultraTree1.ColumnSettings.RootColumnSet
        rootColumnSet.Columns.Clear()
        ' Clearing the cache forces the next ReflectionSupport access to reflect over the newly
        ' assigned object.
        _reflectionSupport = Nothing
        _expandedObjects.Clear()
        If _selectedObject IsNot Nothing Then
            Me.ultraTree1.ViewStyle = ViewStyle.OutlookExpress
            Me.ultraTree1.Indent = 15
            Me.ultraTree1.Override.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Single
            Me.ultraTree1.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
            Me.ultraTree1.ColumnSettings.CellAppearance.BorderColor = SystemColors.Control
            Me.ultraTree1.ColumnSettings.LabelPosition = NodeLayoutLabelPosition.None
            Dim nameColumn As UltraTreeNodeColumn = rootColumnSet.Columns.Add("Name")
            nameColumn.DataType = GetType(String)
            ' Each visible column requests half the control width, e.g. 400 pixels gives 200 each,
            ' and the autofit setting below then stretches the columns across the full width.
            nameColumn.LayoutInfo.PreferredCellSize = New Size(CInt(Me.Width / 2), 0)
            Dim valueColumn As UltraTreeNodeColumn = rootColumnSet.Columns.Add("Value")
            valueColumn.DataType = GetType(Object)
            valueColumn.LayoutInfo.PreferredCellSize = New Size(CInt(Me.Width / 2), 0)
            Dim descriptionColumn As UltraTreeNodeColumn = rootColumnSet.Columns.Add("Description")
            ' The description is stored on every node but stays hidden; AfterSelect reads it back
            ' for the label.
            descriptionColumn.Visible = False
            ' Set Autofit mode to 'Autofit entire width' once:
            Me.ultraTree1.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
            Dim i As Integer
            If categorized Then
                With Me.ReflectionSupport
                    For i = 0 To .PropertyNames.Length - 1
                        Dim propertyName As String = .PropertyNames(i)
                        Dim category As String = .GetPropertyCategory(propertyName)
                        ' A category node's key is its category name, so Exists stops a second
                        ' node from being created when several properties share a category; an
                        ' empty category gets no node.
                        If category.Length > 0 And Not Me.ultraTree1.Nodes.Exists(category) Then
                            AddCategoryNode(category, rootColumnSet)
                        End If
                    Next
                End With
            End If
            With Me.ReflectionSupport
                For i = 0 To .PropertyNames.Length - 1
                    Dim propertyName As String = .PropertyNames(i)
                    Dim propertyDescription As String = .GetPropertyDescription(propertyName)
                    Dim propertyCategory As String = .GetPropertyCategory(propertyName)
                    Dim nodeToAdd As UltraTreeNode = Nothing
                    ' In categorized mode a property with an empty category matches neither
                    ' branch, so nodeToAdd stays Nothing and the property is left out of the tree.
                    If categorized AndAlso propertyCategory.Length > 0 Then
                        ' GetNodeByKey finds the parent here because the first loop created a node
                        ' for every non-empty category.
                        nodeToAdd = Me.ultraTree1.GetNodeByKey(propertyCategory).Nodes.Add(Nothing, propertyName)
                    ElseIf Not categorized Then
                        nodeToAdd = Me.ultraTree1.Nodes.Add(Nothing, propertyName)
                    End If
                    If nodeToAdd IsNot Nothing Then
                        nodeToAdd.SetCellValue(nameColumn, propertyName)
                        Dim value As Object = .GetPropertyValue(propertyName)
                        nodeToAdd.SetCellValue(valueColumn, value)
                        nodeToAdd.SetCellValue(descriptionColumn, propertyDescription)
                        ' Recursing on the value gives class-typed values their own child rows.
                        AddSubObjects(nodeToAdd, value, rootColumnSet)
                    End If
                Next
            End With
            If categorized Then
                ' In categorized mode the name cells are ordered by a custom comparer instead of
                ' plain ascending sort.
                nameColumn.SortComparer = New CategoricalSortComparer
            Else
                ' PropertyNames come in reflection order, so the names are sorted here.
                nameColumn.SortType = SortType.Ascending
            End If
            If categorized Then
                ' In this mode every top-level node is a category node, so all categories open
                ' expanded.
                For i = 0 To Me.ultraTree1.Nodes.Count - 1
                    Me.ultraTree1.Nodes(i).Expanded = True
                Next
            End If
            Cursor.Current = Cursors.Default
        End If
    End Sub

    Private Sub AddCategoryNode(ByVal categoryName As String, ByVal columnSet As UltraTreeColumnSet)
        Dim nameColumn As UltraTreeNodeColumn = columnSet.Columns("Name")
        Dim valueColumn As UltraTreeNodeColumn = columnSet.Columns("Value")
        ' The category name is used as both key and text, which the Exists and GetNodeByKey
        ' lookups depend on.
        Dim newNode As UltraTreeNode = Me.ultraTree1.Nodes.Add(categoryName)
        newNode.SetCellValue(nameColumn, categoryName)
        Dim nameCell As UltraTreeNodeCell = newNode.Cells(nameColumn)
        Dim valueCell As UltraTreeNodeCell = newNode.Cells(valueColumn)
        nameCell.Appearance.BackColor = SystemColors.ControlDark
        nameCell.Appearance.ForeColor = SystemColors.ControlDarkDark
        nameCell.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        nameCell.Appearance.BorderColor = Color.Transparent
        valueCell.Appearance.BackColor = SystemColors.ControlDark
        valueCell.Appearance.BorderColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Recursively adds one child node per property of subObject. Each object is expanded at most
    ''' once per tree; later occurrences are shown as leaf values.
    ''' </summary>
    Private Sub AddSubObjects(ByVal node As UltraTreeNode, ByVal subObject As Object, ByVal columnSet As UltraTreeColumnSet)
        ' GetType Is compares exact types, so only values whose type is exactly UltraTree are
        ' skipped.
        If Not node Is Nothing AndAlso Not subObject Is Nothing AndAlso Not subObject.GetType Is GetType(UltraTree) Then
            Dim nameColumn As UltraTreeNodeColumn = columnSet.Columns("Name")
            Dim valueColumn As UltraTreeNodeColumn = columnSet.Columns("Value")
            Dim descriptionColumn As UltraTreeNodeColumn = columnSet.Columns("Description")
            Dim subobjectType As Type = subObject.GetType
            ' True only for reference types other than String; value types and strings remain leaf
            ' values with no children.
            If Not (Not subobjectType.IsClass Or subobjectType Is GetType(String)) Then       'If this is a class and not a string
                ' Returning before Add keeps later occurrences as leaves: if two properties return
                ' the same instance, the first gets children and the second shows only its value.
                If _expandedObjects.Exists(Function(o) o Is subObject) Then Return
                _expandedObjects.Add(subObject)
                Dim refObject As New ReflectionSupport(subObject)
                Dim i As Integer
                With refObject
                    For i = 0 To .PropertyNames.Length - 1
                        Dim propertyName As String = .PropertyNames(i)
                        Dim propertyValue As Object = .GetPropertyValue(propertyName)
                        Dim propertyDescription As String = .GetPropertyDescription(propertyName)
                        ' Rejects a value that is the same instance as the value of this node or
                        ' any ancestor, so a property that returns its owner does not produce a
                        ' cycle.
                        If VerifySubObject(node, valueColumn, propertyValue) Then
                            Dim newNode As UltraTreeNode = node.Nodes.Add(Nothing, propertyName)
                            newNode.SetCellValue(nameColumn, propertyName)
                            newNode.SetCellValue(valueColumn, propertyValue)
                            newNode.SetCellValue(descriptionColumn, propertyDescription)
                            AddSubObjects(newNode, propertyValue, columnSet)
                        End If
                    Next
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks from the given node up to the root, checking each node's value cell along the way.
    ''' </summary>
    Private Function VerifySubObject(ByVal node As UltraTreeNode, ByVal valueColumn As UltraTreeNodeColumn, ByVal propertyValue As Object) As Boolean
        If propertyValue Is Nothing Then
            ' Null values are always accepted and appear as leaf rows with an empty value.
            Return True
        Else
            Dim currentNode As UltraTreeNode = node
            While Not currentNode Is Nothing
                Dim parentValue As Object = currentNode.GetCellValue(valueColumn)
                If Not parentValue Is Nothing AndAlso parentValue.GetType Is propertyValue.GetType AndAlso parentValue Is propertyValue Then
                    Return False
                End If
                currentNode = currentNode.Parent
            End While
            Return True
        End If
    End Function

#End Region

#Region " Event Handlers "

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        ' Other tool keys are ignored; either of these two keys rebuilds the tree, which discards
        ' any nodes the user had expanded.
        If e.Tool.Key = "Categorized" Or e.Tool.Key = "Alphabetic" Then
            If e.Tool.Key = "Categorized" Then categorized = True Else categorized = False
            PopulateTree()
        End If
    End Sub

    Private Sub ultraTree1_AfterSelect(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles ultraTree1.AfterSelect
        If e.NewSelections.Count = 1 Then
            Dim node As UltraTreeNode = e.NewSelections(0)      'Check if the selected node is a category node
            ' Category nodes carry their non-empty category name as key, so only nodes with an
            ' empty key update the name and description labels.
            If node.Key IsNot Nothing AndAlso node.Key.Length <= 0 Then
                Dim columnSet As UltraTreeColumnSet = node.DisplayColumnSetResolved
                Dim descriptionColumn As UltraTreeNodeColumn = columnSet.Columns("Description")
                Dim propertyDescription As String = CStr(node.GetCellValue(descriptionColumn))
                Me.lblPropertyName.Text = node.Text
                Me.lblDescription.Text = propertyDescription
            End If
        End If
    End Sub

#End Region

End Class
