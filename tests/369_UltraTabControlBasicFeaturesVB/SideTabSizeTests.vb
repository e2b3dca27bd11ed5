' Checks that with tabs on the left in a fixed single-row layout the tab-size spinners swap roles:
' the width spinner sets each tab's height down the column, and the height spinner sets the
' column's width.
Imports Infragistics.Win.UltraWinTabs
Imports Xunit

Public Class SideTabSizeTests

    <Fact>
    Public Sub FixedLeftTabs_TakeTabSizeWidthAsTheirHeight_AndItsHeightAsTheColumn()
        Form1Tests.Run(Sub(form)
                           Dim tabs = form.ultraTabControl1
                           form.coTabOrientation.SelectedItem = TabOrientation.LeftTop
                           form.coTabLayoutStyle.SelectedItem = TabLayoutStyle.SingleRowFixed
                           Assert.True(form.udTabSizeWidth.Enabled)
                           form.udTabSizeWidth.Value = 60
                           form.udTabSizeHeight.Value = 90
                           ' The page's left edge is 91 plus the left page margin, so the column
                           ' width follows the height spinner's 90 and not the width spinner's 60.
                           Assert.Equal(91 + tabs.TabPageMargins.Left, tabs.SelectedTab.TabPage.Left)
                           ' Tab 2 stands 60 px high under Tab 1.
                           Form1Tests.ClickAt(tabs, 45, 100)
                           Assert.Same(tabs.Tabs(1), tabs.SelectedTab)
                       End Sub)
    End Sub

End Class
