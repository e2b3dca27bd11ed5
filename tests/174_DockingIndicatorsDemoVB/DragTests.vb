' Drags the hierarchy pane by calling its dockable window's protected mouse handlers in the order
' down, move, up. One drop lands over open space, where the pane floats. The other lands over the
' right docking indicator, where the pane docks. Points are given in the window's client
' coordinates, converted from the form's coordinates through the screen.
Imports System.Drawing
Imports System.Reflection
Imports DockingIndicators_Demo_VB
Imports Infragistics.Win.UltraWinDock
Imports Xunit

' A pane dragged by its caption floats where it is let go over open space; over a docking
' indicator an outline shows the side it goes to, and let go there it docks on that side.
Public Class DragTests

    Private Shared Sub Mouse(ByVal window As DockableWindow, ByVal method As String, ByVal at As Point)
        ' GetMethod looks up the handler by name only; it works here because Control declares each
        ' of these mouse handlers once.
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(window, New Object() {New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0)})
    End Sub

    Private Shared Function HierarchyPane(ByVal form As EmployeeViewForm) As DockableControlPane
        ' The pane is the one hosting the hierarchy tree.
        Return form.ultraDockManager1.PaneFromControl(form.ultraTreeHierarchy)
    End Function

    <Fact>
    Public Sub ACaptionLetGoOverOpenSpace_FloatsThePaneThere()
        EmployeeViewFormTests.Run(Sub(form)
                                      Dim pane = HierarchyPane(form)
                                      Dim window = pane.DockableWindow
                                      ' The MDI client's open space at the right of the panes.
                                      Dim target = window.PointToClient(form.PointToScreen(New Point(form.ClientSize.Width - 100, 100)))
                                      ' The press at (40, 10) falls in the pane's caption, which
                                      ' starts the drag.
                                      Mouse(window, "OnMouseDown", New Point(40, 10))
                                      Mouse(window, "OnMouseMove", target)
                                      Mouse(window, "OnMouseUp", target)
                                      Assert.True(pane.IsFloating)
                                      ' The floating form keeps the grab offset. For a drop at
                                      ' (width - 100, 100) grabbed at (40, 10), its top-left lands
                                      ' at (width - 140, 90) in form coordinates.
                                      Assert.Equal(form.PointToScreen(New Point(form.ClientSize.Width - 140, 90)), form.ultraDockManager1.GetFloatingForm(pane).Location)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub ACaptionDraggedOverTheRightIndicator_OutlinesTheRightSide_AndDocksThereWhenLetGo()
        EmployeeViewFormTests.Run(Sub(form)
                                      Dim pane = HierarchyPane(form)
                                      Dim window = pane.DockableWindow
                                      ' Pending messages run so the layout is settled before
                                      ' screen positions are taken.
                                      Application.DoEvents()
                                      Dim hostRight = form.PointToScreen(New Point(form.ClientSize.Width, 0)).X
                                      ' The right indicator is expected 24 px in from the form's
                                      ' right edge at half its height.
                                      Dim indicator = window.PointToClient(form.PointToScreen(New Point(form.ClientSize.Width - 24, form.ClientSize.Height \ 2)))
                                      Mouse(window, "OnMouseDown", New Point(40, 10))
                                      Mouse(window, "OnMouseMove", indicator)
                                      ' The outline is a separate form, so messages must run
                                      ' before it is visible in OpenForms.
                                      Application.DoEvents()
                                      ' The outline's right edge runs along the host's right side.
                                      Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) f.Visible AndAlso f.BackColor = SystemColors.Highlight AndAlso Math.Abs(f.Right - hostRight) <= 1 AndAlso f.Width < 10)
                                      ' Letting go over the indicator docks the pane on the right.
                                      Mouse(window, "OnMouseUp", indicator)
                                      Assert.Equal(DockedLocation.DockedRight, pane.DockAreaPane.DockedLocation)
                                      ' The docked window's right edge coincides with the host's
                                      ' right edge.
                                      Assert.Equal(hostRight, window.RectangleToScreen(window.ClientRectangle).Right)
                                      ' The outline form no longer exists once the mouse is
                                      ' released.
                                      Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) f.BackColor = SystemColors.Highlight)
                                  End Sub)
    End Sub

End Class
