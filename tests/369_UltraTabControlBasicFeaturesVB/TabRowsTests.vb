Imports System.Reflection
Imports Infragistics.Win.UltraWinTabs
Imports UltraTabControl_Basic_Features_VB
Imports Xunit

Public Class TabRowsTests

    <Fact>
    Public Sub SideTabRows_WrapIntoColumns_AndTopRightRowsEndAtTheFarEnd()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim tabs = form.ultraTabControl1
            form.coTabLayoutStyle.SelectedItem = TabLayoutStyle.MultiRowAutoSize
            form.udMaxVisibleTabRows.Value = 3
            form.coTabOrientation.SelectedItem = TabOrientation.LeftTop
            Dim three = tabs.SelectedTab.TabPage.Left
            form.udMaxVisibleTabRows.Value = 1
            ' The 31 tabs take three columns left of the page, as they take three rows above it.
            Assert.True(three > 2 * tabs.SelectedTab.TabPage.Left)
            ' TopRight ends every row at the far end: a press there on the middle row (the last, short one; the selected tab's row is next to the page) selects the last tab.
            form.udMaxVisibleTabRows.Value = 3
            form.coTabOrientation.SelectedItem = TabOrientation.TopRight
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabs, {New MouseEventArgs(MouseButtons.Left, 1, tabs.Width - 3, 30, 0)})
            Assert.Same(tabs.Tabs(tabs.Tabs.Count - 1), tabs.SelectedTab)
        Finally
            form.Close()
        End Try
    End Sub

End Class
