' Checks the cell layout of the tree built by the real Load, in its starting view and in the grid
' view. CellRect reads a cell's on-screen rectangle, and the tests compare widths, left edges and
' the inked extent of text within those rectangles.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_Recursive_DataBinding_VB
Imports Xunit

Public Class TreeColumnTests

    Private Shared Function CellRect(tree As UltraTree, node As UltraTreeNode, key As String) As Rectangle
        ' GetDescendant searches the tree's element hierarchy for an element of any UIElement type
        ' whose context is this cell.
        Return tree.UIElement.GetDescendant(GetType(UIElement), node.Cells(key)).Rect
    End Function

    <Fact>
    Public Sub OutlookExpress_ColumnsAreAsWideAsTheirHeaderCaptions()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim tree = form.ultraTree1
            Dim ada = tree.Nodes.First(Function(n) n.Visible)
            For Each key In {"First Name", "Last Name"}
                ' Each cell must be at least as wide as its key drawn in the tree's font. The key
                ' is also the failure message.
                Assert.True(CellRect(tree, ada, key).Width >= TextRenderer.MeasureText(key, tree.Font).Width, key)
            Next
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OutlookExpress_ChildCellsLineUpUnderTheHeadersAtEveryLevel()
        Dim form As New Form1()
        Try
            form.Show()
            Dim tree = form.ultraTree1
            Dim ada = tree.Nodes.First(Function(n) n.Visible)
            Dim ben = ada.Nodes(0)
            ' Ben is expanded so Cy's row is laid out, and DoEvents then lets the layout catch up
            ' before the rectangles are read.
            ben.Expanded = True
            Application.DoEvents()
            For Each key In {"Last Name", "Status", "Salary"}
                Dim x = CellRect(tree, ada, key).X
                Assert.Equal(x, CellRect(tree, ben, key).X)
                ' The same X at all three levels means the indentation of deeper nodes does not
                ' shift their cells.
                Assert.Equal(x, CellRect(tree, ben.Nodes(0), key).X)
            Next
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub GridView_CentresTheStatusText()
        Dim form As New Form1()
        Try
            form.Show()
            form.optViewStyle.Value = ViewStyle.Grid
            Application.DoEvents()
            Dim tree = form.ultraTree1
            Dim rect = CellRect(tree, tree.Nodes.First(Function(n) n.Visible), "Status")
            Using picture As New Bitmap(tree.Width, tree.Height)
                tree.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
                ' Collects the x positions, within the cell inset by 2 pixels on each side, that
                ' hold a pixel darker than 0.3 brightness. This is the horizontal extent of the
                ' text.
                Dim inked = Enumerable.Range(rect.X + 2, rect.Width - 4).Where(Function(x) Enumerable.Range(rect.Y + 2, rect.Height - 4).Any(Function(y) picture.GetPixel(x, y).GetBrightness() < 0.3F)).ToArray()
                Dim left = inked.First() - rect.X, right = rect.Right - 1 - inked.Last()
                ' The text must start more than 6 pixels in, and its left and right gaps must
                ' differ by at most 3. For example, a cell from 0 to 60 with ink from 20 to 39
                ' gives left 20 and right 60-1-39 = 20.
                Assert.True(left > 6 AndAlso Math.Abs(left - right) <= 3, $"{left} {right}")
            End Using
        Finally
            form.Close()
        End Try
    End Sub

End Class
