Imports Infragistics.Win.Layout
Imports Layout_Managers_VB
Imports Xunit

Public Class LayoutManagersTests

    <Fact>
    Public Sub CheckingAnItem_OpensItsSampleOnce_AsMdiChild()
        Dim main As New MainDialog()
        Try
            main.Show()
            Application.DoEvents()
            Dim items = main.explLayoutManagers.Groups(1).Items
            Dim anchorItem = items.Cast(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem)().Single(Function(i) i.Key = "GridBagAnchor")
            anchorItem.Checked = True
            Assert.IsType(Of GridBagLayoutAnchorDialog)(main.MdiChildren.Single())

            ' Picking it again brings the open form forward rather than adding a second one.
            anchorItem.Checked = False
            anchorItem.Checked = True
            Assert.Single(main.MdiChildren)

            main.explLayoutManagers.Groups(0).Items(0).Checked = True
            Assert.Equal(2, main.MdiChildren.Length)
            Assert.Contains(main.MdiChildren, Function(f) TypeOf f Is FlowLayoutVerticalDialog)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub HorizontalFlow_WrapAndAlignmentControlsSetTheManager()
        Dim dialog As New FlowLayoutHorizontalDialog()
        Try
            dialog.Show()
            Application.DoEvents()
            Assert.True(dialog.chkWrapItems.Checked)
            dialog.chkWrapItems.Checked = False
            Assert.False(dialog.ultraFlowLayoutManagerHorizontal.WrapItems)
            dialog.cboAlignment.Value = DefaultableFlowLayoutAlignment.Far
            Assert.Equal(DefaultableFlowLayoutAlignment.Far, dialog.ultraFlowLayoutManagerHorizontal.HorizontalAlignment)
        Finally
            dialog.Close()
        End Try
    End Sub

    <Fact>
    Public Sub VerticalFlow_WrapAndAlignmentControlsSetTheManager()
        Dim dialog As New FlowLayoutVerticalDialog()
        Try
            dialog.Show()
            Application.DoEvents()
            dialog.chkWrapItems.Checked = False
            Assert.False(dialog.ultraFlowLayoutManagerVertical.WrapItems)
            dialog.cboAlignment.Value = DefaultableFlowLayoutAlignment.Center
            Assert.Equal(DefaultableFlowLayoutAlignment.Center, dialog.ultraFlowLayoutManagerVertical.VerticalAlignment)
        Finally
            dialog.Close()
        End Try
    End Sub

End Class
