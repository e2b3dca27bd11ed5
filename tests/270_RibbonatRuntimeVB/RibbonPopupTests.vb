' Checks that the ribbon's collapsed Chart group popup closes along with its gallery. The popup is
' opened from its strip item and read from the RibbonView's private groupDropDown field, then the
' gallery drop-down is closed with the AppClicked reason. The form's event log must then hold the
' group's close-up entry.
Imports System.Reflection
Imports Infragistics.Win.UltraWinToolbars
Imports Ribbon_at_Runtime_VB
Imports Xunit

Public Class RibbonPopupTests

    ' The items of the strips under the control.
    Private Shared Function Items(root As Control) As IEnumerable(Of ToolStripItem)
        Return root.Controls.Cast(Of Control)().SelectMany(Function(c) If(TypeOf c Is ToolStrip, DirectCast(c, ToolStrip).Items.Cast(Of ToolStripItem)(), Items(c)))
    End Function

    ' The collapsed Chart group's popup closes with its gallery when a click elsewhere closes the gallery.
    <Fact>
    Public Sub GalleryClosedByAClickElsewhere_ClosesTheGroupsPopup()
        Dim form As New MainDialog()
        Try
            form.Show()
            Application.DoEvents()
            Dim collapsed = Items(form._Form1_Toolbars_Dock_Area_Top).First(Function(i) i.Text = "Chart " & ChrW(&H25BE))
            collapsed.PerformClick()
            Dim view As Control = collapsed.Owner
            ' Climbs from the item's strip to the ancestor whose type is named RibbonView; if
            ' there is none, a Nothing parent ends the loop with an exception.
            While view.GetType().Name <> "RibbonView"
                view = view.Parent
            End While
            Dim popup = DirectCast(view.GetType().GetField("groupDropDown", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(view), ToolStripDropDown)
            Assert.True(popup.Visible)
            ' Single requires exactly one drop-down item, the gallery, among the strips hosted in
            ' the popup's first item.
            Dim gallery = Items(DirectCast(popup.Items(0), ToolStripControlHost).Control).OfType(Of ToolStripDropDownItem)().Single()
            gallery.ShowDropDown()
            gallery.DropDown.Close(ToolStripDropDownCloseReason.AppClicked)
            Application.DoEvents()
            Assert.False(popup.Visible)
            Assert.Contains("AfterRibbonGroupCloseUp Chart", form.lstEvents.Items.Cast(Of String)())
        Finally
            form.Close()
        End Try
    End Sub

End Class
