' Checks that the tree's right edge, where its vertical scroll bar lies, is not covered by another
' control and that the tree fits inside the form. It then checks that one wheel notch moves the
' tree's top node.
Imports System.Reflection
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_MiscFeatures_VB
Imports Xunit

Public Class TreeScrollTests

    <Fact>
    Public Sub ExpandedTree_ItsScrollBarEdgeIsUncovered_AndTheWheelScrollsIt()
        Dim main As New frmMain()
        Try
            main.Show()
            Application.DoEvents()
            Dim tree = FeatureControlPanelTests.Find(Of UltraTree)(main, "ultraTree1")

            ' The tree's right edge, where its vertical scroll bar lies, is the tree's own, not under the panel.
            Dim barPoint As New Point(tree.Right - 2, tree.Top + tree.Height \ 2)
            ' GetChildAtPoint returns the child found at the point, so another control on top of
            ' the tree's edge would fail this.
            Assert.Same(tree, main.GetChildAtPoint(barPoint))
            ' The tree's bottom stays inside the form's client area, so no part of it is cut off.
            Assert.True(tree.Bottom <= main.ClientSize.Height)

            Dim topNode = tree.GetNodeFromPoint(5, 5)
            Dim wheel As MethodInfo = GetType(Control).GetMethod("OnMouseWheel", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' A delta of -120 is one wheel notch toward the bottom; OnMouseWheel is protected, so
            ' it is invoked by reflection.
            wheel.Invoke(tree, New Object() {New MouseEventArgs(MouseButtons.None, 0, 20, 20, -120)})
            ' A different node at the same point shows the tree scrolled.
            Assert.NotSame(topNode, tree.GetNodeFromPoint(5, 5))
        Finally
            main.Close()
        End Try
    End Sub

End Class
