Imports System.Reflection
Imports Basic_Features_VB
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

''' <summary>
''' With AllowEdit and AllowDragMove set in the Item settings grid, F2 edits the active item's text in
''' place (Enter keeps it, Escape drops it) and an item dragged onto another group's header moves into that group, each
''' raising the events the sample logs; the Item settings grid lies within its tab page, so its values show.
''' </summary>
Public Class EditingDraggingTests

    Private Shared Sub Mouse(bar As Control, method As String, button As MouseButtons, x As Integer, y As Integer)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {New MouseEventArgs(button, 1, x, y, 0)})
    End Sub

    Private Shared Sub Key(control As Control, keys As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {New KeyEventArgs(keys)})
    End Sub

    ''' <summary>Inbox's line is at 39 and Sent Items' at 61 under Mail's header; Calendar's header lies below the three lines and 8 of margin. The drag passes over two places (Sent Items' own line, Calendar's header), each an ItemDragOver.</summary>
    <Fact>
    Public Sub F2EditsTheActiveItem_AndADraggedItemMovesIntoAnotherGroup()
        Using form As New Form1()
            form.Show()
            Dim bar = DirectCast(form.Controls.Find("ultraExplorerBar1", True).Single(), UltraExplorerBar)
            Dim grid = DirectCast(form.Controls.Find("pgItemSettings", True).Single(), PropertyGrid)
            Dim page = DirectCast(form.Controls.Find("tabPage1", True).Single(), TabPage)
            Assert.True(page.RectangleToClient(grid.RectangleToScreen(grid.ClientRectangle)).Right <= page.ClientSize.Width)
            Dim settings = DirectCast(grid.SelectedObject, UltraExplorerBarItemSettings)
            settings.AllowEdit = DefaultableBoolean.True
            settings.AllowDragMove = ItemDragStyle.AllGroups
            Application.DoEvents()

            Mouse(bar, "OnMouseDown", MouseButtons.Left, 40, 39)
            Mouse(bar, "OnMouseUp", MouseButtons.Left, 40, 39)
            Key(bar, Keys.F2)
            Dim box = bar.Controls.OfType(Of TextBox)().Single()
            box.Text = "Post"
            Key(box, Keys.Enter)
            Key(bar, Keys.F2)
            bar.Controls.OfType(Of TextBox)().Single().Text = "Junk"
            Key(bar.Controls.OfType(Of TextBox)().Single(), Keys.Escape)
            Assert.Equal("Post", bar.Groups(0).Items(0).Text)
            Assert.Empty(bar.Controls.OfType(Of TextBox)())

            Mouse(bar, "OnMouseDown", MouseButtons.Left, 40, 61)
            Mouse(bar, "OnMouseMove", MouseButtons.Left, 40, 75)
            Mouse(bar, "OnMouseMove", MouseButtons.Left, 40, 24 + 3 * 22 + 8 + 12)
            Mouse(bar, "OnMouseUp", MouseButtons.Left, 40, 24 + 3 * 22 + 8 + 12)
            Assert.Equal(New String() {"Post", "Deleted Items"}, bar.Groups(0).Items.Select(Function(i) i.Text).ToArray())
            Assert.Equal("Sent Items", bar.Groups(1).Items.Last().Text)

            Dim log = DirectCast(form.Controls.Find("lvEventLog", True).Single(), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "|" & i.SubItems(1).Text).ToArray()
            Assert.Equal(New String() {"ItemEnteringEditMode|[0] - Inbox", "ItemEnteredEditMode|[0] - Inbox", "ItemExitingEditMode|[0] - Inbox", "ItemExitedEditMode|[0] - Post",
                "ItemEnteringEditMode|[0] - Post", "ItemEnteredEditMode|[0] - Post", "ItemExitingEditMode|[0] - Post", "ItemExitedEditMode|[0] - Post"},
                log.Where(Function(l) l.Contains("EditMode")).ToArray())
            Assert.Equal(New String() {"ItemDragging|[1] - Sent Items", "ItemDragOver|[1] - Sent Items", "ItemDragOver|[1] - Sent Items", "ItemDropped|[4] - Sent Items"}, log.Where(Function(l) l.Contains("Drag") OrElse l.Contains("Drop")).ToArray())
            form.Close()
        End Using
    End Sub

End Class
