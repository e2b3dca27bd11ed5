''' <summary>
''' Sets the tree's first column set so that one click starts editing a cell, and labels the Food
''' and In Stock columns from resources. In Stock cells are edited and drawn through the container
''' editor. Their height comes from NumberControl1's preferred size, which its GetPreferredSize
''' override fixes at 49 pixels.
''' </summary>
Public Class UltraTreeRenderingControlHost

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub UltraTreeRenderingControlHost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ultraTree1.Override.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.EditCell
        Me.ultraTree1.ColumnSettings.ColumnSets(0).AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full

        Me.ultraTree1.ColumnSettings.ColumnSets(0).Columns("Food").Text = My.Resources.Food
        Me.ultraTree1.ColumnSettings.ColumnSets(0).Columns("In Stock").Text = My.Resources.InStock
        Me.ultraTree1.ColumnSettings.ColumnSets(0).Columns("In Stock").EditorComponent = ultraControlContainerEditor1
        Me.ultraTree1.ColumnSettings.ColumnSets(0).Columns("In Stock").LayoutInfo.PreferredCellSize = New System.Drawing.Size(0, Me.NumberControl1.PreferredSize.Height)
    End Sub
End Class
