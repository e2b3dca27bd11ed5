' Measures how far right the tree's cells reach in the cross-tab view, before and after turning on
' auto-fit, by walking the UI element tree. It is a partial of Form1Tests so that it can use
' LoadedForm.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Xunit

Partial Public Class Form1Tests

    ''' <summary>The right edge of the cells the tree lays out (0 where it shows none).</summary>
    Private Shared Function CellsRight(element As UIElement) As Integer
        ' Makes the element build its children now, so the walk sees the current layout without
        ' waiting for a paint.
        element.VerifyChildElements()
        Dim right = If(TypeOf element.PrimaryContext Is UltraTreeNodeCell, element.Rect.Right, 0)
        For Each child As UIElement In element.ChildElements
            right = Math.Max(right, CellsRight(child))
        Next
        Return right
    End Function

    <Fact>
    Public Sub CrossTabView_ShowsTheColumns_WhichAutoFitStretches()
        Dim form = LoadedForm()
        Try
            form.PerformLayout()
            form.optViewStyle.Value = ViewStyle.CrossTabView
            Dim fitted = CellsRight(form.ultraTree1.UIElement)
            Assert.True(fitted > 0)
            form.chkAutoFitColumns.Checked = True
            ' The cells must reach more than 50 pixels further, so a layout shift of a pixel or
            ' two cannot pass as stretching.
            Assert.True(CellsRight(form.ultraTree1.UIElement) > fitted + 50)
        Finally
            form.Close()
        End Try
    End Sub

End Class
