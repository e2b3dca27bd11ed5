Imports System.ComponentModel
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_Cell_Editing_Demo_VB
Imports Xunit

Public Class CellEditingPropertiesTests

    <Fact>
    Public Sub Start_PropertyGridEditOfUpdateMode_ReachesTheTree()
        Dim form = Program.CreateForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = form.Controls.OfType(Of PropertyGrid)().Single()
            Dim tree = form.Controls.OfType(Of UltraTree)().Single()
            Dim item = grid.SelectedGridItem.Parent.GridItems("UpdateMode")
            item.PropertyDescriptor.SetValue(grid.SelectedObject, CType(1, UpdateMode))
            Assert.Equal(CType(1, UpdateMode), tree.UpdateMode)
            Assert.Equal("The cell that is active in the tree.", grid.SelectedGridItem.PropertyDescriptor.Description)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Wrappers_NameTheirObjectFromTheResourceFormats()
        Dim columnSet As New UltraTreeColumnSet()
        columnSet.Columns.Add("Name")
        Dim unnamed As New UltraTreeNodeColumn()
        columnSet.Columns.Add(unnamed)
        Dim node As New UltraTreeNode("n1", "Root")

        Assert.Equal("ColumnSet[?] Properties", New UltraTreeColumnSetNAS2005Vol3Properties(columnSet).ToString())
        Assert.Equal("Column[1] Properties", New UltraTreeNodeColumnNAS2005Vol3Properties(unnamed).ToString())
        Assert.Equal("Column[Name] Properties", New UltraTreeNodeColumnNAS2005Vol3Properties(columnSet.Columns(0)).ToString())
        Assert.Equal("Node ""Root"" Properties", New UltraTreeNodeNAS2005Vol3Properties(node).ToString())
        Assert.Equal("ColumnSettings Properties", New UltraTreeColumnSettingsNAS2005Vol3Properties(New UltraTree().ColumnSettings).ToString())
    End Sub

    <Fact>
    Public Sub CellWrapper_AllowCellEdit_ReadsAndWritesTheCellsAllowEdit()
        Dim tree As New UltraTree()
        Dim column = tree.ColumnSettings.RootColumnSet.Columns.Add("Name")
        Dim node = tree.Nodes.Add("n1", "Root")
        Dim cell = node.Cells(column)
        Dim wrapper As New UltraTreeNodeCellNAS2005Vol3Properties(cell)
        wrapper.AllowCellEdit = AllowCellEdit.Full
        Assert.Equal(AllowCellEdit.Full, cell.AllowEdit)
        Assert.Equal("Cell[Name] Properties", wrapper.ToString())
    End Sub

    <Fact>
    Public Sub LocalizedDescription_UnknownToken_GivesNothing()
        Assert.Equal("What a click on a cell does.", New LocalizedDescription("OverrideNAS2005Vol3Properties_DESCRIPTION_CELLCLICKACTION").Description)
        Assert.Null(New LocalizedDescription("NoSuchToken").Description)
    End Sub

    Private Class Target
        Public Property Shown As String = "a"
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property Hidden As String = "b"
        <Description("kept")>
        Public Property Described As Integer = 3
        Public Property Plain As Integer = 4
        Default Public ReadOnly Property Item(i As Integer) As Integer
            Get
                Return i
            End Get
        End Property
    End Class

    <Fact>
    Public Sub ReflectionSupport_PropertyNames_LeaveOutOnlyHiddenOnes()
        Dim support As New ReflectionSupport(New Target())
        Assert.Equal(New String() {"Described", "Item", "Plain", "Shown"}, support.PropertyNames.OrderBy(Function(n) n).ToArray())
    End Sub

    <Fact>
    Public Sub ReflectionSupport_GetPropertyValue_MissingOrIndexedGivesNothing()
        Dim support As New ReflectionSupport(New Target())
        Assert.Equal("b", support.GetPropertyValue("Hidden"))
        Assert.Null(support.GetPropertyValue("Missing"))
        Assert.Null(support.GetPropertyValue("Item"))
        Assert.Null(support.GetPropertyValue(Nothing))
    End Sub

End Class
