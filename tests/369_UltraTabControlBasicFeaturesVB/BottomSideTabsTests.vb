Imports Infragistics.Win.UltraWinTabs
Imports UltraTabControl_Basic_Features_VB
Imports Xunit

Public Class BottomSideTabsTests

    <Fact>
    Public Sub LeftBottomTabs_StartAtTheBottomOfTheSide()
        Form1Tests.Run(Sub(form)
                           Dim tabs = form.ultraTabControl1
                           form.coTabLayoutStyle.SelectedItem = TabLayoutStyle.MultiRowAutoSize
                           form.udMaxVisibleTabRows.Value = 3
                           form.coTabOrientation.SelectedItem = TabOrientation.LeftBottom
                           ' The 31 tabs take three columns; the middle one is the last, short one, whose tabs end at the bottom: a press there selects the last tab.
                           Form1Tests.ClickAt(tabs, tabs.SelectedTab.TabPage.Left \ 2, tabs.ClientSize.Height - 3)
                           Assert.Same(tabs.Tabs(tabs.Tabs.Count - 1), tabs.SelectedTab)
                       End Sub)
    End Sub

End Class
