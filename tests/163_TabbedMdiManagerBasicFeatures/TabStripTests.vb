' Drives the tab strip of the dialog's tabbed MDI manager with synthetic mouse presses and checks
' how the MDI children and tab groups respond. Run shows the dialog, pumps pending messages, runs
' the test and closes the dialog even when an assertion throws. Strips finds the visible strips by
' type name, and Press raises a mouse-down on one of them at a chosen x.
Imports System.Reflection
Imports Infragistics.Win.UltraWinTabbedMdi
Imports TabbedMdiManager_Basic_Features
Imports Xunit

' The documents as tabs: the manager's tab strip over the MDI client, used with the mouse.
Public Class TabStripTests

    Private Shared Sub Run(test As Action(Of TabbedMdiDialog))
        Dim dialog As New TabbedMdiDialog()
        Try
            dialog.Show()
            ' Pending messages are processed before the test runs, so the strip exists and has its
            ' final size when it is searched for and measured.
            Application.DoEvents()
            test(dialog)
        Finally
            dialog.Close()
        End Try
    End Sub

    Private Shared Function Strips(dialog As TabbedMdiDialog) As Control()
        ' Strips are ordered by Left, so index 0 is the leftmost. The side-by-side check in the
        ' vertical-group test relies on this order.
        Return dialog.Controls.Cast(Of Control)().Where(Function(c) c.GetType().Name = "MdiTabGroupStrip" AndAlso c.Visible).OrderBy(Function(c) c.Left).ToArray()
    End Function

    Private Shared Sub Press(strip As Control, button As MouseButtons, x As Integer)
        ' The press is halfway down the strip by integer division; a strip 21 pixels high gets y =
        ' 10. It is a single click with no wheel delta.
        Dim args As New MouseEventArgs(button, 1, x, strip.Height \ 2, 0)
        ' OnMouseDown is protected, so it is reached through reflection. Only the mouse-down
        ' handling runs; no mouse-up follows.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(strip, New Object() {args})
    End Sub

    <Fact>
    Public Sub ClickingTheFirstTab_BringsItsDocumentForward_UnderTheStrip()
        Run(Sub(dialog)
                Dim strip = Strips(dialog).Single()
                Dim first = dialog.MdiChildren.Single(Function(f) f.Text = "Document 1")
                Assert.NotSame(first, dialog.ActiveMdiChild)
                ' x = 10 is taken to lie on the first tab, Document 1's, which the assertion above
                ' shows is not the active child.
                Press(strip, MouseButtons.Left, 10)
                Assert.Same(first, dialog.ActiveMdiChild)
                ' A document brought forward through the strip is borderless and as wide as the
                ' strip above it.
                Assert.Equal(FormBorderStyle.None, first.FormBorderStyle)
                Assert.Equal(strip.Width, first.Width)
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseButton_ClosesTheSelectedDocument()
        Run(Sub(dialog)
                Dim strip = Strips(dialog).Single()
                ' Width - 11 aims at the close button near the strip's right end. The assertions
                ' expect the selected document to close, leaving only Document 1, which becomes
                ' the active tab.
                Press(strip, MouseButtons.Left, strip.Width - 11)
                Assert.Equal({"Document 1"}, dialog.MdiChildren.Select(Function(f) f.Text).ToArray())
                Assert.Equal("Document 1", dialog.Manager.ActiveTab.TextResolved)
            End Sub)
    End Sub

    <Fact>
    Public Sub ContextMenusNewVerticalGroup_PutsTheTabInAGroupBesideTheOther()
        Run(Sub(dialog)
                Dim menu As ContextMenu = Nothing
                ' The handler keeps the menu the manager built and sets Cancel; the test then
                ' clicks one of its items directly.
                AddHandler dialog.Manager.InitializeContextMenu, Sub(sender, e)
                                                                    menu = e.ContextMenu
                                                                    e.Cancel = True
                                                                End Sub
                ' A right press at x = 10 on Document 1's tab is what raises InitializeContextMenu
                ' and fills menu.
                Press(Strips(dialog).Single(), MouseButtons.Right, 10)
                menu.MenuItems.Cast(Of MenuItem)().Single(Function(i) i.Text = "New &Vertical Tab Group").PerformClick()
                Assert.Equal(2, dialog.Manager.TabGroups.Count)
                Assert.Equal("Document 1", dialog.Manager.TabGroups(1).Tabs.Single().TextResolved)
                Dim shown = Strips(dialog)
                Assert.Equal(2, shown.Length)
                ' The new group's strip must start to the right of the first strip's right edge,
                ' which means the groups sit side by side.
                Assert.True(shown(1).Left > shown(0).Right)
            End Sub)
    End Sub

End Class
