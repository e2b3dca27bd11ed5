' Presses Space in the main form's calendar tree with one owner selected, then with two. It checks
' each owner's visibility, its node's check state and the day view's columns. Columns hit-tests
' the day view across its full width at half height and collects the distinct owners found, so a
' hidden owner is simply absent.
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTree
Imports Xunit

' Space on the selected owners in My Calendars checks them all if any is unchecked, else unchecks them
' all; their day view columns show or hide and the program runs on.
Public Class CalendarListSpaceTests

    Private Shared Sub PressSpace(tree As UltraTree)
        ' OnKeyDown is protected, so it is invoked by reflection with a bare Space key.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, {New KeyEventArgs(Keys.Space)})
    End Sub

    ' The owners whose columns the day view shows.
    Private Shared Function Columns(view As UltraDayView) As List(Of Owner)
        ' One hit-test per pixel column. Points with no owner give Nothing and are dropped, and
        ' Distinct collapses each column's many pixels to one owner.
        Return Enumerable.Range(0, view.Width).Select(Function(x) view.OwnerFromPoint(New Point(x, view.Height \ 2))).Where(Function(o) o IsNot Nothing).Distinct().ToList()
    End Function

    <Fact>
    Public Sub Space_TogglesOneAndTwoSelectedOwners_AndTheirColumns()
        PrintDemoTests.Run(
            Sub(main, child)
                Dim tree = PrintDemoTests.Member(Of UltraTree)(main, "treCalendarList")
                Dim view = PrintDemoTests.Member(Of UltraDayView)(child, "ultraDayView1")
                ' The keys of tree nodes 1 and 2 pick the two owners under test.
                Dim owner1 = child.CalendarInfo.Owners(tree.Nodes(1).Key), owner2 = child.CalendarInfo.Owners(tree.Nodes(2).Key)
                Dim selectOwners = Sub(owners As Owner())
                                       ' Selects the first owner's node, adds each owner's node to
                                       ' SelectedNodes, then presses Space once.
                                       tree.GetNodeByKey(owners(0).Key).Selected = True
                                       For Each owner In owners
                                           tree.SelectedNodes.Add(tree.GetNodeByKey(owner.Key))
                                       Next
                                       PressSpace(tree)
                                   End Sub

                ' Owner1 starts checked, so Space with only it selected unchecks and hides it.
                selectOwners({owner1})
                Assert.False(owner1.Visible)
                Assert.Equal(CheckState.Unchecked, tree.GetNodeByKey(owner1.Key).CheckedState)
                Assert.DoesNotContain(owner1, Columns(view))

                ' Owner 1 unchecked, Owner 2 checked: both become checked.
                selectOwners({owner1, owner2})
                Assert.True(owner1.Visible AndAlso owner2.Visible)
                Assert.Contains(owner1, Columns(view))
                Assert.Contains(owner2, Columns(view))

                ' Both owners are checked now, so the same press unchecks and hides both.
                selectOwners({owner1, owner2})
                Assert.False(owner1.Visible OrElse owner2.Visible)
                Assert.Equal(CheckState.Unchecked, tree.GetNodeByKey(owner2.Key).CheckedState)
                Assert.DoesNotContain(owner1, Columns(view))
                Assert.DoesNotContain(owner2, Columns(view))
            End Sub)
    End Sub

End Class
