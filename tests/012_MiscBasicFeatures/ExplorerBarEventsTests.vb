Imports System.Reflection
Imports Basic_Features_VB
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

''' <summary>
''' Clicks on the bar raise the events the sample logs: a click on an item makes it the active item, a
''' double-click is an ItemDoubleClick, a header click a GroupClick that activates the group, a cancelled ItemCheckStateChanging
''' keeps the check, and a right-click raises ContextMenuInitializing.
''' </summary>
Public Class ExplorerBarEventsTests

    Private Shared Sub Press(bar As UltraExplorerBar, button As MouseButtons, clicks As Integer, x As Integer, y As Integer)
        Dim e As New MouseEventArgs(button, clicks, x, y, 0)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {e})
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {e})
    End Sub

    ''' <summary>In the toolbox style Mail's header is 24 high and its lines 22 from 28: Inbox's line is at 39; Calendar's header lies below the three lines and 8 of margin, and once open right below Mail's.</summary>
    <Fact>
    Public Sub Clicks_RaiseTheActiveItemGroupClickDoubleClickCheckAndContextMenuEvents()
        Using form As New Form1()
            form.Show()
            Dim bar = DirectCast(form.Controls.Find("ultraExplorerBar1", True).Single(), UltraExplorerBar)
            Dim events = DirectCast(form.Controls.Find("liEvents", True).Single(), CheckedListBox)
            For i = 0 To events.Items.Count - 1
                Dim name = events.Items(i).ToString()
                If name = "ItemCheckStateChanging" OrElse name = "ContextMenuInitializing" Then events.SetItemChecked(i, True)
            Next
            Application.DoEvents()

            Press(bar, MouseButtons.Left, 1, 40, 39)
            Press(bar, MouseButtons.Left, 2, 40, 39)
            Press(bar, MouseButtons.Left, 1, 40, 24 + 3 * 22 + 8 + 12)
            Press(bar, MouseButtons.Right, 1, 40, 12 + 24)

            Dim log = DirectCast(form.Controls.Find("lvEventLog", True).Single(), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "|" & i.SubItems(1).Text & "|" & i.SubItems(3).Text).ToArray()
            Assert.Equal(New String() {
                "ActiveItemChanging|[0] - Inbox|False", "ActiveItemChanged|[0] - Inbox|False", "ItemClick|[0] - Inbox|False", "ItemCheckStateChanging|[0] - Inbox|True",
                "ItemDoubleClick|[0] - Inbox|False", "ItemCheckStateChanging|[0] - Inbox|True",
                "SelectedGroupChanging|[1] - Calendar|False", "SelectedGroupChanged|[1] - Calendar|False", "ActiveGroupChanging|[1] - Calendar|False", "ActiveGroupChanged|[1] - Calendar|False", "GroupClick|[1] - Calendar|False",
                "ContextMenuInitializing||True"}, log)
            Assert.False(bar.Groups(0).Items(0).Checked)
            Assert.Same(bar.Groups(1), bar.ActiveGroup)
            form.Close()
        End Using
    End Sub

End Class
