' Checks where the new-tab button sits for two location choices by pressing the same point near
' the left end of the tab row each time. The press goes straight to the control's protected
' OnMouseDown through reflection, so no real mouse or message loop is needed.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Xunit

Public Class NewTabButtonTests

    <Fact>
    Public Sub BeforeFirstTab_PutsTheNewTabButtonBeforeTab1_AndAPressAddsATab()
        Using form As New SampleForm()
            form.Show()
            Dim tabs = DirectCast(form.Controls.Find("ultraTabControl1", True).Single(), UltraTabControl)
            Dim location = DirectCast(form.Controls.Find("cmbNewTabBtnLocation", True).Single(), UltraComboEditor)
            Dim pressAtTheRowStart = Sub() GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabs, {New MouseEventArgs(MouseButtons.Left, 1, 6, 11, 0)})
            ' BeforeFirstTab: the "+" starts the row, Tab 1 follows it.
            location.SelectedIndex = 2
            pressAtTheRowStart()
            Assert.Equal(11, tabs.Tabs.Count)
            Assert.Equal("Tab11", tabs.SelectedTab.Text)
            ' AfterLastTab: the row starts with Tab 1 again.
            location.SelectedIndex = 3
            pressAtTheRowStart()
            ' The second press adds nothing, so the count stays at the 11 the first press left.
            Assert.Equal(11, tabs.Tabs.Count)
            Assert.Same(tabs.Tabs(0), tabs.SelectedTab)
        End Using
    End Sub

End Class
