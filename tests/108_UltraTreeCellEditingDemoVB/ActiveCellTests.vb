' Drives the cell-editing form's tree with synthetic mouse and key events and checks which node
' and cell become active and what the editor then holds.
Imports System.Reflection
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_Cell_Editing_Demo_VB
Imports Xunit

' With a cell active, Down moves the active cell with the active node (the same column), so F2 edits the new node's cell.
Public Class ActiveCellTests

    ''' <summary>
    ''' Looks up the protected handler by name on Control and invokes it on the target; reflection
    ''' calls dispatch virtually, so the tree's own override runs.
    ''' </summary>
    Private Shared Sub Raise(target As Control, name As String, args As EventArgs)
        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {args})
    End Sub

    <Fact>
    Public Sub Down_MovesTheActiveCellToTheNextNode_WhereF2EditsIt()
        Using form As New CellEditingForm()
            form.Show()
            Application.DoEvents()
            Dim tree = form.ultraTree1
            Dim apple = tree.Nodes(0).Nodes(0)
            Dim element = tree.UIElement.GetDescendant(GetType(Infragistics.Win.UIElement), apple.Cells("Price"))
            ' The point is 4 pixels left of the cell element's right edge, at its vertical middle;
            ' an element spanning X 100 to 160 gives X 156.
            Dim click As New MouseEventArgs(MouseButtons.Left, 1, element.Rect.Right - 4, element.Rect.Y + element.Rect.Height \ 2, 0)
            ' Down then up with the same args form one click; the next assertion proves it
            ' activated the cell.
            Raise(tree, "OnMouseDown", click)
            Raise(tree, "OnMouseUp", click)
            Assert.Same(apple.Cells("Price"), tree.ActiveCell)
            Raise(tree, "OnKeyDown", New KeyEventArgs(Keys.Down))
            Dim pear = tree.Nodes(0).Nodes(1)
            Assert.Same(pear, tree.ActiveNode)
            Assert.Same(pear.Cells("Price"), tree.ActiveCell)
            Raise(tree, "OnKeyDown", New KeyEventArgs(Keys.F2))
            ' The F2 editor is the tree's only TextBox child, and Single fails when there are none
            ' or several.
            Assert.Equal("0.65", tree.Controls.OfType(Of TextBox)().Single().Text)
        End Using
    End Sub

End Class
