Imports System.Reflection
Imports Infragistics.Win.UltraWinTabs
Imports UltraTabControl_Basic_Features_VB
Imports Xunit

Public Class Issue125BottomSideTabsTests

    <Fact>
    Public Sub LeftBottomTabs_StartAtTheBottomOfTheSide()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim tabs = form.ultraTabControl1
            form.coTabLayoutStyle.SelectedItem = TabLayoutStyle.MultiRowAutoSize
            form.udMaxVisibleTabRows.Value = 3
            form.coTabOrientation.SelectedItem = TabOrientation.LeftBottom
            ' The 31 tabs take three columns; the middle one is the last, short one, whose tabs end at the bottom: a press there selects the last tab.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabs, {New MouseEventArgs(MouseButtons.Left, 1, tabs.SelectedTab.TabPage.Left \ 2, tabs.ClientSize.Height - 3, 0)})
            Assert.Same(tabs.Tabs(tabs.Tabs.Count - 1), tabs.SelectedTab)
        Finally
            form.Close()
        End Try
    End Sub

End Class
