' Switches the sample tree to its grid view through the option set, then checks that the first
' node's CategoryID cell is drawn at least as wide as that caption measures in the tree's font.
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Xunit

Public Class ColumnHeaderTests

    <Fact>
    Public Sub GridView_CategoryIDColumnIsAsWideAsItsHeaderCaption()
        Using form As New SampleForm()
            form.Show()
            Dim tree = DirectCast(form.Controls.Find("ultraTree1", True).Single(), UltraTree)
            DirectCast(form.Controls.Find("osViewStyle", True).Single(), UltraOptionSet).CheckedIndex = ViewStyle.Grid
            ' Pumps messages so the tree lays out its columns in the new view style before the
            ' cell's element is measured.
            Application.DoEvents()
            Dim cell = tree.Nodes(0).Cells("CategoryID")
            Assert.True(tree.UIElement.GetDescendant(GetType(Infragistics.Win.UIElement), cell).Rect.Width >= TextRenderer.MeasureText("CategoryID", tree.Font).Width)
        End Using
    End Sub

End Class
