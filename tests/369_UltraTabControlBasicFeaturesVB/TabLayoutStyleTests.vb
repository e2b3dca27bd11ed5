Imports Infragistics.Win.UltraWinTabs
Imports Xunit

Public Class TabLayoutStyleTests

    <Fact>
    Public Sub TabsPerRowJustifiedAndSizeToFitStyles_SizeTheTabsToTheRow()
        Form1Tests.Run(Sub(form)
                           Dim tabs = form.ultraTabControl1
                           form.coTabLayoutStyle.SelectedItem = TabLayoutStyle.SingleRowTabsPerRow
                           form.udTabsPerRow.Value = 3
                           ' Three tabs share the row left of the scroll buttons: a press five sixths along it is on the third.
                           Form1Tests.ClickAt(tabs, (tabs.Width - 40) * 5 \ 6, 10)
                           Assert.Same(tabs.Tabs(2), tabs.SelectedTab)
                           ' A justified or size-to-fit row holds all 31 tabs, the last at its right end.
                           For Each style In {TabLayoutStyle.SingleRowJustified, TabLayoutStyle.SingleRowSizeToFit}
                               form.coTabLayoutStyle.SelectedItem = style
                               Form1Tests.ClickAt(tabs, tabs.Width - 4, 10)
                               Assert.Same(tabs.Tabs(30), tabs.SelectedTab)
                               Form1Tests.ClickAt(tabs, 4, 10)
                               Assert.Same(tabs.Tabs(0), tabs.SelectedTab)
                           Next
                           ' MultiRowSizeToFit fills each row: the top one (Tab 15 to Tab 27, the selected tab's row being next to the page) ends at the right edge.
                           form.coTabLayoutStyle.SelectedItem = TabLayoutStyle.MultiRowSizeToFit
                           form.udMaxVisibleTabRows.Value = 3
                           Form1Tests.ClickAt(tabs, tabs.Width - 4, 10)
                           Assert.Same(tabs.Tabs(26), tabs.SelectedTab)
                       End Sub)
    End Sub

End Class
