' Docks the Positions pane by pressing its caption and then moving and releasing the mouse over
' the top indicator, all through the window's protected mouse handlers. The test then checks the
' dock location, that the pane and its explorer bar are visible, and that the window's top meets
' the form's client top.
Imports System.Drawing
Imports System.Reflection
Imports DockingIndicators_Demo_VB
Imports Infragistics.Win.UltraWinDock
Imports Xunit

' The Positions pane let go over the top indicator docks at the top and is shown there.
Public Class TopDropTests

    Private Shared Sub Mouse(ByVal window As DockableWindow, ByVal method As String, ByVal at As Point)
        ' GetMethod looks up the handler by name only; it works here because Control declares each
        ' of these mouse handlers once.
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(window, New Object() {New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0)})
    End Sub

    <Fact>
    Public Sub ACaptionLetGoOverTheTopIndicator_DocksThePaneAtTheTop()
        EmployeeViewFormTests.Run(Sub(form)
                                      Dim pane = form.ultraDockManager1.PaneFromControl(form.ultraExplorerBar1)
                                      Dim window = pane.DockableWindow
                                      ' Pending messages run so the layout is settled before
                                      ' screen positions are taken.
                                      Application.DoEvents()
                                      ' The top indicator is expected at the form's horizontal
                                      ' centre, 24 px below the top of its client area.
                                      Dim indicator = window.PointToClient(form.PointToScreen(New Point(form.ClientSize.Width \ 2, 24)))
                                      Mouse(window, "OnMouseDown", New Point(40, 10))
                                      Mouse(window, "OnMouseMove", indicator)
                                      Mouse(window, "OnMouseUp", indicator)
                                      Assert.Equal(DockedLocation.DockedTop, pane.DockAreaPane.DockedLocation)
                                      Assert.True(window.Visible)
                                      Assert.True(form.ultraExplorerBar1.Visible)
                                      ' Once docked at the top, the window's top edge on screen
                                      ' matches the top of the form's client area.
                                      Assert.Equal(form.PointToScreen(Point.Empty).Y, window.PointToScreen(Point.Empty).Y)
                                  End Sub)
    End Sub

End Class
