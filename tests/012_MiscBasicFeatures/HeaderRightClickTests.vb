Imports System.Reflection
Imports Basic_Features_VB
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

''' <summary>
''' With Mail open, a right-click on Calendar's header leaves Mail selected (Calendar stays closed) and
''' only asks for the header's menu (ContextMenuInitializing, cancelled here so that no menu stays open).
''' </summary>
Public Class HeaderRightClickTests

    ''' <summary>In the toolbox style Calendar's header lies below Mail's 24-high header, its three 22-high lines and 8 of margin.</summary>
    <Fact>
    Public Sub RightClickOnAClosedGroupsHeader_LeavesTheSelectedGroup()
        Using form As New Form1()
            form.Show()
            Dim bar = DirectCast(form.Controls.Find("ultraExplorerBar1", True).Single(), UltraExplorerBar)
            Dim events = DirectCast(form.Controls.Find("liEvents", True).Single(), CheckedListBox)
            events.SetItemChecked(events.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToList().IndexOf("ContextMenuInitializing"), True)
            Dim e As New MouseEventArgs(MouseButtons.Right, 1, 40, 24 + 3 * 22 + 8 + 12, 0)
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {e})
            GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {e})

            Assert.Same(bar.Groups(0), bar.SelectedGroup)
            Dim log = DirectCast(form.Controls.Find("lvEventLog", True).Single(), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
            Assert.Contains("ContextMenuInitializing", log)
            Assert.DoesNotContain("SelectedGroupChanging", log)
            form.Close()
        End Using
    End Sub

End Class
