' Checks on the shown form that the stats node's "Blood Type" caption is drawn above its cell, by
' rendering the tree into a bitmap and reading pixels at the top and bottom of the cell's element.
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_FreeForm_ViewStyle_VB
Imports Xunit

Public Class LabelPositionTests

    <Fact>
    Public Sub StatsLabelPositionTop_DrawsEachCaptionAboveItsCell()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim tree = form.treePatients
            Dim cell = tree.Nodes(0).Nodes(1).Cells("Blood Type")
            Dim rect = tree.UIElement.GetDescendant(GetType(Infragistics.Win.UIElement), cell).Rect
            Using picture As New Bitmap(tree.Width, tree.Height)
                tree.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
                ' The top line (the caption's) is the tree's back colour; the cell's green lies below it.
                Assert.Equal(tree.BackColor.ToArgb(), picture.GetPixel(rect.Right - 3, rect.Y + 1).ToArgb())
                ' A green channel above 200 stands for the cell's Chartreuse fill, which has green
                ' at 255.
                Assert.True(picture.GetPixel(rect.Right - 3, rect.Bottom - 4).G > 200)
            End Using
        Finally
            form.Close()
        End Try
    End Sub

End Class
