' Opens the main form, switches its first child to the month view through the toolbar handler, and
' records the union of every rectangle the single-month view invalidates. Turning Merge Owner Data
' off must leave the view in the Separate owner style, with the whole client rectangle
' invalidated.
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolbars
Imports WinSchedule_Print_Demo_VB
Imports Xunit

' View > Merge Owner Data off draws the month view again, one area per owner.
Public Class MergeOwnerDataTests

    Private Shared Sub ClickTool(child As CalendarInfoDialog, key As String)
        ' Calls the private handler directly with the tool's own event args, so no mouse input or
        ' toolbar hit-testing is needed.
        child.GetType().GetMethod("tbMain_ToolClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(child, {child.tbMain, New ToolClickEventArgs(child.tbMain.Tools(key))})
    End Sub

    <Fact>
    Public Sub MergeOwnerDataOff_RedrawsTheWholeMonthViewPerOwner()
        Dim form As New MainDialog()
        Try
            form.Show()
            Application.DoEvents()
            Dim child = DirectCast(form.MdiChildren(0), CalendarInfoDialog)
            ClickTool(child, "CalendarMonth")
            Application.DoEvents()
            Dim view = child.ultraMonthViewSingle1
            Dim redrawn As Rectangle = Rectangle.Empty
            ' Each Invalidated event grows the recorded area, so several partial repaints still
            ' add up to the client rectangle.
            AddHandler view.Invalidated, Sub(s, e) redrawn = Rectangle.Union(redrawn, e.InvalidRect)
            ' The button is unchecked before the click so the handler reads the off state.
            DirectCast(child.tbMain.Tools("ActionMergeOwnerData"), StateButtonTool).Checked = False
            ClickTool(child, "ActionMergeOwnerData")

            Assert.Equal(OwnerDisplayStyle.Separate, view.OwnerDisplayStyle)
            Assert.Equal(view.ClientRectangle, redrawn)
        Finally
            form.Close()
        End Try
    End Sub

End Class
