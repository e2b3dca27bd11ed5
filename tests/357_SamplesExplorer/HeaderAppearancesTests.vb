Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' A header's appearance and a row's preview and selector appearances redraw the grid at once.
Public Class HeaderAppearancesTests

    ' frmAppearances: a colour set in the picker that a right click on a header, a preview area or a row selector opens shows at once.
    <Fact>
    Public Sub Appearances_HeaderPreviewAndSelectorColoursRedraw()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAppearances = OpenSample(Of frmAppearances)(explorer, "Appearances", New List(Of String))
            Dim grid As UltraGrid = form.gridAppearances
            grid.Refresh()
            Dim redrawn As Boolean = False
            AddHandler grid.Invalidated, Sub(s, e) redrawn = True
            Dim pick = Sub(context As Object, type As Type, item As MenuItem)
                           Dim rect As Rectangle = grid.DisplayLayout.UIElement.GetDescendant(type, context).Rect
                           ' The menu's Show runs its own loop: a thread posts its closing to the form.
                           Using closer As New System.Threading.Timer(Sub(state) form.BeginInvoke(New Action(Sub() FormsATests.CloseContextMenu(form.ContextMenu1))), Nothing, 500, System.Threading.Timeout.Infinite)
                               Invoke(form, "gridAppearances_MouseDown", grid, New MouseEventArgs(MouseButtons.Right, 1, rect.X + rect.Width \ 2, rect.Y + rect.Height \ 2, 0))
                           End Using
                           Assert.True(item.Enabled, item.Text)
                           item.PerformClick()
                           redrawn = False
                           DirectCast(FormsATests.OpenPicker().propertyGrid.SelectedObject, Infragistics.Win.Appearance).BackColor = Color.Orange
                           Assert.True(redrawn, item.Text)
                       End Sub
            pick(grid.DisplayLayout.Bands(0).Columns("LastName").Header, GetType(HeaderUIElement), form.mnuHeaderAppearance)
            pick(grid.Rows(1), GetType(RowAutoPreviewUIElement), form.mnuRowPreviewAppearance)
            pick(grid.Rows(1), GetType(RowSelectorUIElement), form.mnuRowSelectorAppearance)
        Finally
            FormsATests.ClosePickers()
            explorer.Dispose()
        End Try
    End Sub

End Class
