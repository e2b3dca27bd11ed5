' Measures the first node text element under the tree's UI element before and after level 0's
' active node appearance turns bold, and expects the bold text to be wider.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_Appearances_VB
Imports Xunit

Public Class NodeFontTests

    <Fact>
    Public Sub BoldOnLevelZerosActiveNodeAppearance_DrawsTheActiveNodeBold()
        Dim form As New Form1()
        Try
            form.Show()
            Dim tree = form.DisplayTree
            tree.ActiveNode = tree.Nodes(0)
            Dim labelWidth = Function()
                                 ' Refresh comes before each reading so the width reflects the
                                 ' current appearance.
                                 tree.Refresh()
                                 Return tree.UIElement.GetDescendant(GetType(NodeTextUIElement)).Rect.Width
                             End Function
            Dim regular = labelWidth()
            tree.NodeLevelOverrides(0).ActiveNodeAppearance.FontData.Bold = DefaultableBoolean.True
            Assert.True(labelWidth() > regular)
        Finally
            form.Close()
        End Try
    End Sub

End Class
