' Exercises the layout manager samples: the main dialog that opens each sample as an MDI child
' from an explorer bar, and the flow and grid bag dialogs themselves. Every test builds and shows
' its own window, pumps messages once so layout has run, and closes the window in a Finally block
' so a failed assert leaves no form open. Explorer bar items are chosen by setting Checked, which
' runs the same handlers as a click. Positions are compared through the controls' Left, Top, Right
' and Bottom after layout.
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
            ' The grid bag samples sit in the second group, and the item is matched by its key, so
            ' its position in the group does not matter.
            Dim items = main.explLayoutManagers.Groups(1).Items
            Dim anchorItem = items.Cast(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem)().Single(Function(i) i.Key = "GridBagAnchor")
            anchorItem.Checked = True
            ' Checking the item opens exactly one child, and it is the anchor sample's dialog.
            Assert.IsType(Of GridBagLayoutAnchorDialog)(main.MdiChildren.Single())

            ' Picking it again brings the open form forward rather than adding a second one.
            anchorItem.Checked = False
            anchorItem.Checked = True
            Assert.Single(main.MdiChildren)

            ' The first item of the first group opens the vertical flow sample, which adds a
            ' second child beside the anchor one.
            main.explLayoutManagers.Groups(0).Items(0).Checked = True
            Assert.Equal(2, main.MdiChildren.Length)
            Assert.Contains(main.MdiChildren, Function(f) TypeOf f Is FlowLayoutVerticalDialog)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TwoSamples_ShowAsTabs_AndClickingTheFirstTabBringsItForward()
        Dim main As New MainDialog()
        Try
            main.Show()
            Application.DoEvents()
            main.explLayoutManagers.Groups(0).Items(0).Checked = True
            main.explLayoutManagers.Groups(0).Items(1).Checked = True
            ' The tab strip is found by its type name among the main dialog's direct controls, and
            ' there must be exactly one.
            Dim strip = main.Controls.Cast(Of Control)().Single(Function(c) c.GetType().Name = "MdiTabGroupStrip")
            Dim vertical = main.MdiChildren.OfType(Of FlowLayoutVerticalDialog)().Single()
            ' The sample opened last is active, so the vertical flow sample, opened first, starts
            ' in the background.
            Assert.NotSame(vertical, main.ActiveMdiChild)
            ' OnMouseDown is protected, so it is called by reflection to press the strip the way a
            ' real click does.
            Dim press = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            ' x = 10 at half the strip's height lands on the first tab, which belongs to the first
            ' sample opened.
            press.Invoke(strip, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 10, strip.Height \ 2, 0)})
            Assert.Same(vertical, main.ActiveMdiChild)
            ' A sample shown as a tab is borderless and as wide as the strip.
            Assert.Equal(FormBorderStyle.None, vertical.FormBorderStyle)
            Assert.Equal(strip.Width, vertical.Width)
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
            ' Wrapping starts on, so unchecking the box is a real change that the manager must
            ' follow.
            Assert.True(dialog.chkWrapItems.Checked)
            dialog.chkWrapItems.Checked = False
            Assert.False(dialog.ultraFlowLayoutManagerHorizontal.WrapItems)
            ' In the horizontal dialog the alignment combo sets HorizontalAlignment; the vertical
            ' dialog below maps it to VerticalAlignment instead.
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

    <Fact>
    Public Sub VerticalFlow_PlacesTheButtonsDownInColumns_AndInOneWithoutWrap()
        Dim dialog As New FlowLayoutVerticalDialog()
        Try
            dialog.Show()
            Application.DoEvents()
            ' With wrapping on, buttons 1 and 2 share a column with 2 below 1, and button 21 has
            ' moved to a column right of button 1.
            Assert.Equal(dialog.ultraButton1.Left, dialog.ultraButton2.Left)
            Assert.True(dialog.ultraButton2.Top > dialog.ultraButton1.Bottom)
            Assert.True(dialog.ultraButton21.Left > dialog.ultraButton1.Right)
            dialog.chkWrapItems.Checked = False
            ' Without wrapping every button stays in a single column, so button 21 lines up with
            ' button 1.
            Assert.Equal(dialog.ultraButton1.Left, dialog.ultraButton21.Left)
        Finally
            dialog.Close()
        End Try
    End Sub

    <Fact>
    Public Sub GridBagExample_PutsTheLastNameRowBelowTheFirstNameRow()
        Dim dialog As New GridBagLayoutExampleDialog()
        Try
            dialog.Show()
            Application.DoEvents()
            ' The labels and boxes set only their column: each takes the first free row of it.
            Assert.True(dialog.ultraLabel2.Top >= dialog.ultraLabel1.Bottom)
            Assert.True(dialog.ultraTextEditor2.Top >= dialog.ultraTextEditor1.Bottom)
            ' A label and its box sit in the same row when their tops differ by at most 3 pixels.
            Assert.Equal(dialog.ultraLabel2.Top, dialog.ultraTextEditor2.Top, 3.0)
            Assert.True(dialog.ultraTextEditor2.Left >= dialog.ultraLabel2.Right)
        Finally
            dialog.Close()
        End Try
    End Sub

    <Fact>
    Public Sub GridBagAnchor_PutsEachButtonWhereItsAnchorPoints()
        Dim dialog As New GridBagLayoutAnchorDialog()
        Try
            dialog.Show()
            Application.DoEvents()
            Dim area = dialog.panel1.DisplayRectangle
            ' The anchored buttons keep a 5 pixel gap from the panel's display rectangle: button1
            ' at the top left, button5 at the bottom right.
            Assert.Equal(area.Left + 5, dialog.button1.Left)
            Assert.Equal(area.Top + 5, dialog.button1.Top)
            Assert.Equal(area.Right - 5, dialog.button5.Right)
            Assert.Equal(area.Bottom - 5, dialog.button5.Bottom)
            ' Button9 is centred horizontally: its middle is within 1 pixel of the area's middle,
            ' with both halves rounded down by integer division.
            Assert.Equal(area.Left + area.Width \ 2, dialog.button9.Left + dialog.button9.Width \ 2, 1.0)
        Finally
            dialog.Close()
        End Try
    End Sub

End Class
