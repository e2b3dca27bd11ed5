Imports Docking_Demo_VB
Imports Xunit

Public Class PinAllTests

    ' Unpin All, then Pin All: Pending Checkins comes back docked at the bottom, at its designed height, with its list shown.
    <Fact>
    Public Sub UnpinAllThenPinAll_ShowsPendingCheckinsDockedAtTheBottom()
        Dim dialog As New MainDialog()
        Try
            dialog.Show()
            Application.DoEvents()
            dialog.menuItemUnpinAll.PerformClick()
            Application.DoEvents()
            dialog.menuItemPinAll.PerformClick()
            Application.DoEvents()
            Dim list = dialog.listViewPendingCheckins
            Dim area = list.Parent.Parent
            Assert.Equal(DockStyle.Bottom, area.Dock)
            Assert.Equal(119, area.Height)
            Assert.True(list.Visible)
            Assert.True(list.Height > 50)
        Finally
            dialog.Close()
            dialog.Dispose()
        End Try
    End Sub

End Class
