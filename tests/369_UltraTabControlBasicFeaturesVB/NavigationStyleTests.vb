' Checks how the navigation style chosen in the form's combo box changes what the arrow keys and
' Enter do on the tab control, using TabKeysTests.Press to deliver each key. The test selects the
' first tab and focuses the control, then compares the active tab, the selected tab and the
' selected-tab label under two styles.
Imports Infragistics.Win.UltraWinTabControl
Imports UltraTabControl_Basic_Features_VB
Imports Xunit

Public Class NavigationStyleTests

    <Fact>
    Public Sub NavigationStyleCombo_ActivateOnlyMovesTheActiveTab_AndTheLastStyleSelectsOnEnter()
        Form1Tests.Run(Sub(form)
                           Dim tabs = form.ultraTabControl1
                           Dim selectedText = UltraTabControl_Basic_Features_VB.My.Resources.SelectedTabIndex
                           ' Starting from tab 0 makes each expected index follow from the count
                           ' of Right presses: two presses reach index 2.
                           tabs.SelectedTab = tabs.Tabs(0)
                           tabs.Focus()
                           ' ActivateOnly: the arrow keys move the active tab and leave the selection alone.
                           form.coNavigationStyle.SelectedItem = NavigationStyle.ActivateOnly
                           TabKeysTests.Press(tabs, Keys.Right)
                           TabKeysTests.Press(tabs, Keys.Right)
                           Assert.Same(tabs.Tabs(2), tabs.ActiveTab)
                           Assert.Same(tabs.Tabs(0), tabs.SelectedTab)
                           ' The label is the resource prefix followed by the selected index, so
                           ' it still reads 0 while only the active tab moves.
                           Assert.Equal(selectedText & "0", form.lblSelectedTab.Text)
                           ' ActivateWithKeyboardAndSelectOnEnter: the keys activate, Enter selects.
                           form.coNavigationStyle.SelectedItem = NavigationStyle.ActivateWithKeyboardAndSelectOnEnter
                           TabKeysTests.Press(tabs, Keys.Right)
                           Assert.Same(tabs.Tabs(0), tabs.SelectedTab)
                           TabKeysTests.Press(tabs, Keys.Enter)
                           ' The third Right press carried the active tab from index 2 to 3, and
                           ' Enter selects that tab, so 0 → 3 in one step.
                           Assert.Same(tabs.Tabs(3), tabs.SelectedTab)
                           Assert.Equal(selectedText & "3", form.lblSelectedTab.Text)
                       End Sub)
    End Sub

End Class
