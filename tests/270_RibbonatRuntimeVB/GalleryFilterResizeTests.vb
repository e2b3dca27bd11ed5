' Reproduces the ribbon's collapsed Chart group popup together with its gallery filter menu: a
' filter is picked, the gallery is closed, and ToolStripManager's non-public FireAppClicked is
' raised as an application-wide click would be. Items walks the control tree and yields the items
' of each ToolStrip it meets, recursing only into controls that are not strips. The test has no
' assertion after that call, so it passes as long as the raised click does not throw.
Imports System.Reflection
Imports Ribbon_at_Runtime_VB
Imports Xunit

Public Class GalleryFilterResizeTests

    Private Shared Function Items(root As Control) As IEnumerable(Of ToolStripItem)
        Return root.Controls.Cast(Of Control)().SelectMany(Function(c) If(TypeOf c Is ToolStrip, DirectCast(c, ToolStrip).Items.Cast(Of ToolStripItem)(), Items(c)))
    End Function

    ' A filter picked in the Chart group's gallery keeps the gallery and its group open; once they close, a resize of the window
    ' (which Mono passes to the menus as a click on the application) finds no menu left behind.
    <Fact>
    Public Sub GalleryFilterPicked_ThenClosed_LeavesNoMenuForAResize()
        Dim form As New MainDialog()
        Try
            form.Show()
            Application.DoEvents()
            ' The collapsed group is found on the top dock area's strips by its caption text.
            Dim collapsed = Items(form._Form1_Toolbars_Dock_Area_Top).First(Function(i) i.Text = "Chart " & ChrW(&H25BE))
            collapsed.PerformClick()
            Dim view As Control = collapsed.Owner
            ' Climbs parents from the item's strip to the control whose type is named RibbonView;
            ' its private groupDropDown field holds the popup the click opened.
            While view.GetType().Name <> "RibbonView"
                view = view.Parent
            End While
            Dim popup = DirectCast(view.GetType().GetField("groupDropDown", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(view), ToolStripDropDown)
            ' Single requires exactly one drop-down item among the strips hosted in the popup's
            ' first item.
            Dim gallery = Items(DirectCast(popup.Items(0), ToolStripControlHost).Control).OfType(Of ToolStripDropDownItem)().Single()
            gallery.ShowDropDown()
            Dim filters = DirectCast(gallery.DropDownItems(0), ToolStripMenuItem)
            filters.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Bar").PerformClick()
            Application.DoEvents()
            ' DoEvents runs twice so that the filter click and any messages it queues are handled
            ' before the visibility checks.
            Application.DoEvents()
            Assert.True(gallery.DropDown.Visible)
            Assert.True(popup.Visible)
            ' The filter menu's text now shows the picked filter.
            Assert.Equal("Bar", DirectCast(gallery.DropDownItems(0), ToolStripMenuItem).Text)
            gallery.DropDown.Close(ToolStripDropDownCloseReason.AppClicked)
            Application.DoEvents()
            Application.DoEvents()
            Assert.False(popup.Visible)
            GetType(ToolStripManager).GetMethod("FireAppClicked", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, Nothing)
        Finally
            form.Close()
        End Try
    End Sub

End Class
