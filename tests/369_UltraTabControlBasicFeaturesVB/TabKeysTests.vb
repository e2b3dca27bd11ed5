' Drives the tab control through its protected key handlers by reflection and checks that keys
' move the selection and that the form's event log records a PerformingAction entry before a
' PerformedAction entry for each action. Ticking PerformingAction in the events list cancels the
' next action. Press is shared, and NavigationStyleTests reuses it to send its keys.
Imports System.Reflection
Imports UltraTabControl_Basic_Features_VB
Imports Xunit

Public Class TabKeysTests

    ' A key pressed on the focused tab control.
    Friend Shared Sub Press(tabs As Control, keyData As Keys)
        ' Invoking the protected OnKeyDown runs the control's own key handling without a real
        ' keystroke; the lookup passes no parameter types, so it needs OnKeyDown to have a single
        ' overload.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabs, {New KeyEventArgs(keyData)})
    End Sub

    <Fact>
    Public Sub TabKeys_SelectTabsThroughPerformAction_AndLogTheActions()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            form.optEvents.Checked = True
            Dim tabs = form.ultraTabControl1
            tabs.Focus()
            ' The arrow keys and Ctrl+Tab reach the control rather than moving the focus.
            Dim isInputKey = GetType(Control).GetMethod("IsInputKey", BindingFlags.Instance Or BindingFlags.NonPublic)
            Assert.True(DirectCast(isInputKey.Invoke(tabs, {Keys.Right}), Boolean))
            Assert.True(DirectCast(isInputKey.Invoke(tabs, {Keys.Control Or Keys.Tab}), Boolean))
            ' Clearing the log first makes First and Last refer only to the entries written by the
            ' next key press.
            form.lvEventLog.Items.Clear()
            Press(tabs, Keys.Right)
            Assert.Same(tabs.Tabs(1), tabs.SelectedTab)
            Dim logged = form.lvEventLog.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
            Assert.Equal("PerformingAction", logged.First())
            Assert.Equal("PerformedAction", logged.Last())
            Press(tabs, Keys.End)
            Assert.Same(tabs.Tabs(tabs.Tabs.Count - 1), tabs.SelectedTab)
            ' Home goes back to index 0, then Ctrl+PageDown (Keys.Next) and Ctrl+Tab each step one
            ' tab forward, ending at index 2.
            Press(tabs, Keys.Home)
            Press(tabs, Keys.Control Or Keys.Next)
            Press(tabs, Keys.Control Or Keys.Tab)
            Assert.Same(tabs.Tabs(2), tabs.SelectedTab)
            ' PerformingAction ticked in the list: the action is cancelled.
            form.liEvents.SetItemChecked(1, True)
            ' Left would select index 1, but the cancelled action leaves index 2 selected, and the
            ' last log row's fourth column reads True.
            Press(tabs, Keys.Left)
            Assert.Same(tabs.Tabs(2), tabs.SelectedTab)
            Assert.Equal("True", form.lvEventLog.Items(form.lvEventLog.Items.Count - 1).SubItems(3).Text)
        Finally
            form.Close()
        End Try
    End Sub

End Class
