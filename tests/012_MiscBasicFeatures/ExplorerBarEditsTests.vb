Imports System.Drawing
Imports System.Reflection
Imports Basic_Features_VB
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

''' <summary>
''' What the Selected group and Selected item property grids set shows in the bar at once: a new group's
''' and item's new Text is drawn, and Visible False takes an item or a group out of the bar (True brings it back), the
''' others closing up. The bar starts in the VisualStudio2005Toolbox style: headers 24 high, Mail's item lines 22 high
''' below its header, 4 pixels in.
''' </summary>
Public Class ExplorerBarEditsTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Sets the property as the grid's row for it does.</summary>
    Private Shared Sub SetInGrid(grid As PropertyGrid, label As String, value As Object)
        Dim root = grid.SelectedGridItem
        While root.Parent IsNot Nothing
            root = root.Parent
        End While
        Dim row = root.GridItems.Cast(Of GridItem)().SelectMany(Function(c) If(c.GridItemType = GridItemType.Category, c.GridItems.Cast(Of GridItem)(), {c})).Single(Function(r) r.Label = label)
        row.PropertyDescriptor.SetValue(grid.SelectedObject, value)
    End Sub

    Private Shared Sub ClickAt(bar As UltraExplorerBar, x As Integer, y As Integer)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    ''' <summary>The pixels the screen shows along the bar's row y.</summary>
    Private Shared Function Row(bar As UltraExplorerBar, y As Integer) As Integer()
        Using shot As New Bitmap(bar.ClientSize.Width, 1)
            Using g As Graphics = Graphics.FromImage(shot)
                g.CopyFromScreen(bar.PointToScreen(New Point(0, y)), Point.Empty, shot.Size)
            End Using
            Return Enumerable.Range(0, shot.Width).Select(Function(x) shot.GetPixel(x, 0).ToArgb()).ToArray()
        End Using
    End Function

    ''' <summary>Whether the screen's row y of the bar comes to differ from before (waiting while the bar draws).</summary>
    Private Shared Function Redrawn(bar As UltraExplorerBar, y As Integer, before As Integer()) As Boolean
        For attempt = 1 To 60
            Application.DoEvents()
            If Not Row(bar, y).SequenceEqual(before) Then Return True
            Threading.Thread.Sleep(50)
        Next
        Return False
    End Function

    ''' <summary>Waits until the screen's row y of the bar stays the same (the bar has drawn).</summary>
    Private Shared Function Settled(bar As UltraExplorerBar, y As Integer) As Integer()
        Dim last = Row(bar, y)
        For attempt = 1 To 60
            Application.DoEvents()
            Threading.Thread.Sleep(50)
            Dim now = Row(bar, y)
            If now.SequenceEqual(last) Then Return now
            last = now
        Next
        Return last
    End Function

    <Fact>
    Public Sub NewGroupAndItem_RenamedInTheGrids_ShowTheirNewTextAtOnce()
        Using form As New Form1()
            form.Show()
            Application.DoEvents()
            Dim bar = Find(Of UltraExplorerBar)(form, "ultraExplorerBar1")
            Find(Of TabControl)(form, "tabControl1").SelectedIndex = 1
            Find(Of Button)(form, "cmdAddGroup").PerformClick()
            Find(Of Button)(form, "cmdAddItem").PerformClick()
            ' The new group's header follows Mail's (24 + 3 lines and 8 of margin) and the four others' headers;
            ' selected, it stands last of the six headers at the top, its item below it.
            ClickAt(bar, 20, 24 + 74 + 4 * 24 + 12)
            Assert.Same(bar.Groups(5), bar.SelectedGroup)
            Dim header = 5 * 24

            Dim before = Settled(bar, header + 12)
            SetInGrid(Find(Of PropertyGrid)(form, "pgGroup"), "Text", "Projects")
            Assert.True(Redrawn(bar, header + 12, before), "the header still shows its old text")

            Dim line = 6 * 24 + 4 + 11
            before = Settled(bar, line)
            SetInGrid(Find(Of PropertyGrid)(form, "pgItem"), "Text", "Budget")
            Assert.True(Redrawn(bar, line, before), "the item still shows its old text")
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub HiddenItemAndGroup_LeaveTheBar_TheOthersClosingUp()
        Using form As New Form1()
            form.Show()
            Application.DoEvents()
            Dim bar = Find(Of UltraExplorerBar)(form, "ultraExplorerBar1")
            Find(Of TabControl)(form, "tabControl1").SelectedIndex = 1
            Dim log = Find(Of ListView)(form, "lvEventLog")
            Dim groups = Find(Of ComboBox)(form, "coGroups")
            groups.SelectedIndex = 0
            Find(Of ComboBox)(form, "coItems").SelectedIndex = 0
            SetInGrid(Find(Of PropertyGrid)(form, "pgItem"), "Visible", False)
            ' Inbox's line: Sent Items shows there now.
            ClickAt(bar, 40, 24 + 4 + 11)
            Assert.Equal("[1] - Sent Items", log.Items(log.Items.Count - 1).SubItems(1).Text)

            groups.SelectedIndex = 1
            SetInGrid(Find(Of PropertyGrid)(form, "pgGroup"), "Visible", False)
            ' Below Mail's two shown lines Contacts' header follows, where Calendar's stood.
            Dim header = 24 + 2 * 22 + 8
            ClickAt(bar, 20, header + 12)
            Assert.Equal("[2] - Contacts", log.Items(log.Items.Count - 1).SubItems(1).Text)

            ' Shown again, Calendar's header stands below Mail's header (Contacts now selected, its items below it).
            SetInGrid(Find(Of PropertyGrid)(form, "pgGroup"), "Visible", True)
            ClickAt(bar, 20, 24 + 12)
            Assert.Equal("[1] - Calendar", log.Items(log.Items.Count - 1).SubItems(1).Text)
            form.Close()
        End Using
    End Sub

End Class
