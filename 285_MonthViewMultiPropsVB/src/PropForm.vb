''' <summary>
''' Shows one object in a property grid, passed in through Reset, and enables the Reset menu item
''' only when the grid's current property can be reset on every selected object.
''' CanResetSelectedItems is checked again when the grid selection changes, when the View menu
''' opens, and right before a reset, so the item state tracks the grid. The View menu's Description
''' and Toolbar items flip their own check mark and copy it onto the grid's help pane and toolbar.
''' </summary>
Public Class PropForm

#Region "Constructor"
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub
#End Region

#Region "Event Handlers"
    Private Sub propertyGridAppearance_SelectedGridItemChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.SelectedGridItemChangedEventArgs) Handles propertyGridAppearance.SelectedGridItemChanged
        Me.menuItemReset.Enabled = Me.CanResetSelectedItems(Me.propertyGridAppearance)
    End Sub

    Private Sub menuItemView_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemView.Popup
        ' Recomputed just before the menu drops down, so the Reset item reflects the grid at that
        ' moment and not only at the last selection change.
        Me.menuItemReset.Enabled = Me.CanResetSelectedItems(Me.propertyGridAppearance)
    End Sub

#Region "Menu"
    Private Sub menuItemReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemReset.Click
        ' Checked again at click time, so the reset runs only if every selected object still
        ' permits it.
        If Me.CanResetSelectedItems(Me.propertyGridAppearance) Then
            ' Instead of getting the SelectedGridItem and then performing our own checks, let 
            ' the property grid handle it to make sure there are no other rules that we need to 
            ' follow.
            Me.propertyGridAppearance.ResetSelectedProperty()
        End If
    End Sub

    Private Sub menuItemViewDescription_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemViewDescription.Click
        ' The check mark is flipped first and then drives HelpVisible, so the menu and the grid
        ' cannot drift apart.
        Me.menuItemViewDescription.Checked = Not Me.menuItemViewDescription.Checked
        Me.propertyGridAppearance.HelpVisible = Me.menuItemViewDescription.Checked
    End Sub

    Private Sub menuItemViewToolBar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemViewToolBar.Click
        Me.menuItemViewToolBar.Checked = Not Me.menuItemViewToolBar.Checked
        Me.propertyGridAppearance.ToolbarVisible = Me.menuItemViewToolBar.Checked
    End Sub
#End Region


#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Loads obj into the grid and sets the caption to its ToString plus a resource suffix; passing
    ''' Nothing clears the grid but keeps the previous caption.
    ''' </summary>
    Overloads Sub Reset(ByVal obj As Object)
        Me.propertyGridAppearance.SelectedObject = obj
        If obj IsNot Nothing Then Me.Text = obj.ToString() & My.Resources.Properties
    End Sub
#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Returns True only when there is a selected grid item and its descriptor reports
    ''' CanResetValue for each selected object; with two objects answering True and False, the
    ''' result is False.
    ''' </summary>
    Private Function CanResetSelectedItems(ByVal propGrid As PropertyGrid) As Boolean
        ' can't reset if...
        If propGrid Is Nothing _
            OrElse _
                (propGrid.SelectedObjects Is Nothing = True Or propGrid.SelectedObjects.Length = 0 _
                Or _
                propGrid.SelectedGridItem Is Nothing = True) Then
            Return False
        End If

        Dim curObj As Object
        ' Any single object that cannot be reset, or any exception while asking, ends the loop
        ' with False.
        For i As Integer = 0 To propGrid.SelectedObjects.Length() - 1
            curObj = propGrid.SelectedObjects(i)
            Try
                Dim resetItem As GridItem = propGrid.SelectedGridItem
                If Not resetItem.PropertyDescriptor.CanResetValue(curObj) Then
                    Return False
                End If
            Catch ex As InvalidCastException
                Return False
            Catch ex As Exception
                Return False
            End Try
        Next
        Return True
    End Function
#End Region

End Class
