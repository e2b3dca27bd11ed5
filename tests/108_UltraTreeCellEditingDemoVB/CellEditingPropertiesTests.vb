' Tests the property-grid wrappers of the cell editing demo. A click on the tree or a choice in
' the settings combo picks the wrapper the grid shows, and a value written through that wrapper's
' property descriptor must reach the tree object and change how its cells are edited. The later
' tests build the wrappers, the localized description and the reflection helper directly, with no
' form, and check their display names, token lookup and property listing. The helpers raise
' protected mouse and key handlers by reflection, so no real input is needed.
Imports System.Reflection
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_Cell_Editing_Demo_VB
Imports Xunit

Public Class CellEditingPropertiesTests

    ' A left click on the tree at the point, as the mouse gives it.
    Private Shared Sub Click(tree As UltraTree, point As Point)
        ' A single args object serves both the down and the up, so both events report the same
        ' point.
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, point.X, point.Y, 0)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, New Object() {args})
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, New Object() {args})
    End Sub

    Private Shared Function CellPoint(tree As UltraTree, cell As UltraTreeNodeCell) As Point
        ' Finds the UI element bound to the cell; the point below reads its Rect, so a cell
        ' without a drawn element makes this throw.
        Dim element = tree.UIElement.GetDescendant(GetType(Infragistics.Win.UIElement), cell)
        ' For an element at Y 40 with height 18, the Y is 40 + 9 = 49.
        Return New Point(element.Rect.Right - 4, element.Rect.Y + element.Rect.Height \ 2)
    End Function

    ' Sets a setting of the object the property grid shows, as its editor does.
    Private Shared Sub SetInGrid(form As CellEditingForm, name As String, value As Object)
        Dim shown = form.propertyGrid1.SelectedObject
        ' Writing through TypeDescriptor applies the wrapper's own property descriptors; a name
        ' the object lacks yields Nothing from the indexer, and the SetValue call then throws.
        TypeDescriptor.GetProperties(shown)(name).SetValue(shown, value)
        ' Refresh makes the grid read the changed values back.
        form.propertyGrid1.Refresh()
    End Sub

    Private Shared Function Editor(tree As UltraTree) As TextBox
        ' Gives Nothing when no editor is open, which lets tests assert that editing never started
        ' or has ended; two or more TextBoxes throw.
        Return tree.Controls.OfType(Of TextBox)().SingleOrDefault()
    End Function

    Private Shared Sub Press(box As TextBox, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {New KeyEventArgs(key)})
    End Sub

    <Fact>
    Public Sub Start_ShowsTheTreesWrapper_WhoseUpdateModeReachesTheTree()
        ' The form is built as the program builds it, so the grid's first selection is the one the
        ' app shows.
        Using form As CellEditingForm = DirectCast(Program.CreateForm(), CellEditingForm)
            form.Show()
            Application.DoEvents()
            Assert.IsType(Of UltraTreeNAS2005Vol3Properties)(form.propertyGrid1.SelectedObject)
            ' The value is set through the grid, and the next line checks that the tree holds the
            ' same value.
            SetInGrid(form, "UpdateMode", CType(1, UpdateMode))
            Assert.Equal(CType(1, UpdateMode), form.ultraTree1.UpdateMode)
            ' After start, the grid's selected item is identified by its description text.
            Assert.Equal("The cell that is active in the tree.", form.propertyGrid1.SelectedGridItem.PropertyDescriptor.Description)
        End Using
    End Sub

    <Fact>
    Public Sub ClickingACell_ShowsItsWrapper_WhoseAllowCellEditDecidesTheEdit()
        Using form As New CellEditingForm()
            form.Show()
            Application.DoEvents()
            Dim tree = form.ultraTree1
            Dim price = tree.Nodes(0).Nodes(1).Cells("Price")
            ' This first click makes Price the active cell and puts the cell's wrapper into the
            ' grid.
            Click(tree, CellPoint(tree, price))
            Assert.Equal("Cell[Price] Properties", Assert.IsType(Of UltraTreeNodeCellNAS2005Vol3Properties)(form.propertyGrid1.SelectedObject).ToString())
            SetInGrid(form, "AllowCellEdit", AllowCellEdit.Disabled)
            ' With editing disabled, a click on the already active cell opens no editor.
            Click(tree, CellPoint(tree, price))
            Assert.Null(Editor(tree))
            ' Left at Default, the column settings' Full applies: a click on the active cell edits it.
            SetInGrid(form, "AllowCellEdit", AllowCellEdit.Default)
            Click(tree, CellPoint(tree, price))
            Assert.Equal("0.65", Editor(tree).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClickingBesideTheCells_ShowsTheNodesWrapper_WhoseSettingReachesItsCells()
        Using form As New CellEditingForm()
            form.Show()
            Application.DoEvents()
            Dim tree = form.ultraTree1
            Dim pear = tree.Nodes(0).Nodes(1)
            ' The point is 20 pixels in from the tree's right client edge and 3 pixels below the
            ' node's top, a spot the test expects to hit the node row outside every cell, so the
            ' node's wrapper is selected.
            Click(tree, New Point(tree.ClientSize.Width - 20, pear.Bounds.Y + 3))
            Assert.Equal("Node ""Pear"" Properties", Assert.IsType(Of UltraTreeNodeNAS2005Vol3Properties)(form.propertyGrid1.SelectedObject).ToString())
            SetInGrid(form, "AllowCellEdit", AllowCellEdit.ReadOnly)
            ' The first click activates the Name cell and the second, on the active cell, opens
            ' its editor; because the node was set to ReadOnly, that editor opens read-only.
            Click(tree, CellPoint(tree, pear.Cells("Name")))
            Click(tree, CellPoint(tree, pear.Cells("Name")))
            Assert.True(Editor(tree).ReadOnly)
        End Using
    End Sub

    <Fact>
    Public Sub ColumnWrapper_MaxLength_LimitsTheCellsEditor()
        Using form As New CellEditingForm()
            form.Show()
            Application.DoEvents()
            ' Index 6 of the settings combo selects the Notes column's wrapper, as the next
            ' assertion checks.
            form.cboSettings.SelectedIndex = 6
            Assert.Equal("Column[Notes] Properties", form.propertyGrid1.SelectedObject.ToString())
            SetInGrid(form, "MaxLength", 5)
            ' A Notes cell in the second child of the second root; the MaxLength set on its column
            ' applies to it.
            Dim notes = form.ultraTree1.Nodes(1).Nodes(1).Cells("Notes")
            Click(form.ultraTree1, CellPoint(form.ultraTree1, notes))
            Click(form.ultraTree1, CellPoint(form.ultraTree1, notes))
            ' The limit is read from the editor's MaxLength rather than tested by typing, showing
            ' that it is handed to the TextBox.
            Assert.Equal(5, Editor(form.ultraTree1).MaxLength)
        End Using
    End Sub

    <Fact>
    Public Sub OverrideWrapper_EditCell_EditsOnOneClick_AndEnterKeepsTheText()
        Using form As New CellEditingForm()
            form.Show()
            Application.DoEvents()
            ' Index 2 of the settings combo selects the object whose CellClickAction is set next.
            form.cboSettings.SelectedIndex = 2
            SetInGrid(form, "CellClickAction", CellClickAction.EditCell)
            Dim name = form.ultraTree1.Nodes(1).Nodes(0).Cells("Name")
            ' Under EditCell a single click opens the editor, with no activating click first.
            Click(form.ultraTree1, CellPoint(form.ultraTree1, name))
            Dim box = Editor(form.ultraTree1)
            box.Text = "Bun"
            ' Enter writes the typed text into the cell's Value and closes the editor.
            Press(box, Keys.Enter)
            Assert.Equal("Bun", name.Value)
            Assert.Null(Editor(form.ultraTree1))
        End Using
    End Sub

    <Fact>
    Public Sub ColumnSettingsWrapper_TabNavigation_DecidesWhereTabGoes()
        Using form As New CellEditingForm()
            form.Show()
            Application.DoEvents()
            Dim tree = form.ultraTree1
            Dim apple = tree.Nodes(0).Nodes(0)
            Click(tree, CellPoint(tree, apple.Cells("Name")))
            Click(tree, CellPoint(tree, apple.Cells("Name")))
            ' With the column settings as shipped, Tab moves from Name to the next cell of the
            ' same node, Price, and opens it in edit mode showing 0.5.
            Press(Editor(tree), Keys.Tab)
            Assert.Same(apple.Cells("Price"), tree.ActiveCell)
            Assert.Equal("0.5", Editor(tree).Text)
            ' Escape leaves edit mode before the settings change, so the next clicks start from a
            ' non-editing state.
            Press(Editor(tree), Keys.Escape)
            form.cboSettings.SelectedIndex = 1
            ' Under NextControl, Tab leaves the tree, so no editor remains after the second Tab.
            SetInGrid(form, "TabNavigation", TabNavigation.NextControl)
            Click(tree, CellPoint(tree, apple.Cells("Name")))
            Click(tree, CellPoint(tree, apple.Cells("Name")))
            Press(Editor(tree), Keys.Tab)
            Assert.Null(Editor(tree))
        End Using
    End Sub

    <Fact>
    Public Sub Wrappers_NameTheirObjectFromTheResourceFormats()
        Dim columnSet As New UltraTreeColumnSet()
        columnSet.Columns.Add("Name")
        Dim unnamed As New UltraTreeNodeColumn()
        columnSet.Columns.Add(unnamed)
        Dim node As New UltraTreeNode("n1", "Root")

        ' A column set without a key shows ? in its name, while the unkeyed column falls back to
        ' its index, 1, as the second column added.
        Assert.Equal("ColumnSet[?] Properties", New UltraTreeColumnSetNAS2005Vol3Properties(columnSet).ToString())
        Assert.Equal("Column[1] Properties", New UltraTreeNodeColumnNAS2005Vol3Properties(unnamed).ToString())
        Assert.Equal("Column[Name] Properties", New UltraTreeNodeColumnNAS2005Vol3Properties(columnSet.Columns(0)).ToString())
        Assert.Equal("Node ""Root"" Properties", New UltraTreeNodeNAS2005Vol3Properties(node).ToString())
        ' ColumnSettings has neither key nor index, so its name carries neither.
        Assert.Equal("ColumnSettings Properties", New UltraTreeColumnSettingsNAS2005Vol3Properties(New UltraTree().ColumnSettings).ToString())
    End Sub

    <Fact>
    Public Sub CellWrapper_AllowCellEdit_ReadsAndWritesTheCellsAllowEdit()
        Dim tree As New UltraTree()
        Dim column = tree.ColumnSettings.RootColumnSet.Columns.Add("Name")
        Dim node = tree.Nodes.Add("n1", "Root")
        Dim cell = node.Cells(column)
        Dim wrapper As New UltraTreeNodeCellNAS2005Vol3Properties(cell)
        ' The wrapper writes through to the cell's AllowEdit, so reading the cell gives back the
        ' value just set.
        wrapper.AllowCellEdit = AllowCellEdit.Full
        Assert.Equal(AllowCellEdit.Full, cell.AllowEdit)
        Assert.Equal("Cell[Name] Properties", wrapper.ToString())
    End Sub

    <Fact>
    Public Sub LocalizedDescription_UnknownToken_GivesNothing()
        Assert.Equal("What a click on a cell does.", New LocalizedDescription("OverrideNAS2005Vol3Properties_DESCRIPTION_CELLCLICKACTION").Description)
        ' An unknown token gives Nothing, not the token itself or an empty string.
        Assert.Null(New LocalizedDescription("NoSuchToken").Description)
    End Sub

    ''' <summary>
    ''' Fixture with one property for each case the helper treats apart: plain, hidden from
    ''' serialization, carrying a Description, and an indexed default property.
    ''' </summary>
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
        ' Sorting removes any dependence on the order reflection lists properties; only Hidden is
        ' left out, and the indexer Item stays in.
        Assert.Equal(New String() {"Described", "Item", "Plain", "Shown"}, support.PropertyNames.OrderBy(Function(n) n).ToArray())
    End Sub

    <Fact>
    Public Sub ReflectionSupport_GetPropertyValue_MissingOrIndexedGivesNothing()
        Dim support As New ReflectionSupport(New Target())
        ' Hidden can still be read by name; it is only left out of PropertyNames.
        Assert.Equal("b", support.GetPropertyValue("Hidden"))
        Assert.Null(support.GetPropertyValue("Missing"))
        ' Item needs an index argument, so reading it without one gives Nothing instead of
        ' throwing, and a Nothing name does the same.
        Assert.Null(support.GetPropertyValue("Item"))
        Assert.Null(support.GetPropertyValue(Nothing))
    End Sub

End Class
