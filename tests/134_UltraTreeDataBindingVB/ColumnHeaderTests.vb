' Switches the bound tree to the grid view and expects the first node's FirstName and LastName
' cells to be at least as wide as those keys measured in the tree's font.
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_DataBinding_VB
Imports Xunit

Public Class ColumnHeaderTests

    <Fact>
    Public Sub GridView_AutoResizedColumnsAreAsWideAsTheirHeaderCaptions()
        Dim form As New Form1()
        Try
            form.Show()
            form.optViewStyle.Value = ViewStyle.Grid
            Application.DoEvents()
            Dim tree = form.ultraTree1
            For Each key In {"FirstName", "LastName"}
                Dim cell = tree.Nodes(0).Cells(key)
                Assert.True(tree.UIElement.GetDescendant(GetType(Infragistics.Win.UIElement), cell).Rect.Width >= TextRenderer.MeasureText(key, tree.Font).Width, key)
            Next
        Finally
            form.Close()
        End Try
    End Sub

End Class
