Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' A cell's element gives its column, a cell appearance redraws at once, a header click selects its column, an empty table shows its headers.
Public Class GridClicksTests

    ' frmAppearances: a right click on a data cell enables Column Appearances; a colour set in the cell's picker shows at once.
    <Fact>
    Public Sub Appearances_RightClickedCellGivesItsColumnAndItsColourRedraws()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAppearances = OpenSample(Of frmAppearances)(explorer, "Appearances", New List(Of String))
            Dim grid As UltraGrid = form.gridAppearances
            grid.Refresh()
            Dim cell As UltraGridCell = grid.Rows(1).Cells("LastName")
            Dim rect As Rectangle = cell.GetUIElement(Nothing, Nothing).Rect
            ' The menu's Show runs its own loop: a thread posts its closing to the form.
            Using closer As New System.Threading.Timer(Sub(state) form.BeginInvoke(New Action(Sub()
                                                                                                   Dim tracker As Object = GetType(Menu).GetField("tracker", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form.ContextMenu1)
                                                                                                   If tracker IsNot Nothing Then tracker.GetType().GetMethod("Deactivate", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, Type.EmptyTypes, Nothing).Invoke(tracker, Nothing)
                                                                                               End Sub)), Nothing, 500, System.Threading.Timeout.Infinite)
                Invoke(form, "gridAppearances_MouseDown", grid, New MouseEventArgs(MouseButtons.Right, 1, rect.X + 2, rect.Y + 2, 0))
            End Using
            Assert.True(form.mnuColumnAppearances.Enabled)
            Assert.Same(cell.Column, Field(Of UltraGridColumn)(form, "m_ColumnContext"))
            form.mnuCellAppearance.PerformClick()
            Dim picker As frmAppearancePicker = Application.OpenForms.OfType(Of frmAppearancePicker)().Last()
            Dim redrawn As Boolean = False
            AddHandler grid.Invalidated, Sub(s, e) redrawn = True
            DirectCast(picker.propertyGrid.SelectedObject, Infragistics.Win.Appearance).BackColor = Color.Red
            Assert.True(redrawn)
            picker.Dispose()
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmUltraDataSource1 (HeaderClickAction Select, SelectTypeCol Default): a click on a header selects its column, a click on another moves the selection.
    <Fact>
    Public Sub MillionRows_HeaderClickSelectsItsColumn()
        Dim f As New frmUltraDataSource1()
        Try
            f.Show()
            Dim grid = Field(Of UltraGrid)(f, "UltraGrid1")
            grid.Refresh()
            Dim press = Sub(name As String)
                            Dim header As HeaderBase = grid.DisplayLayout.Bands(0).Columns(name).Header
                            Dim r As Rectangle = grid.DisplayLayout.UIElement.GetDescendant(GetType(HeaderUIElement), header).Rect
                            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + r.Height \ 2, 0)})
                            GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + r.Height \ 2, 0)})
                        End Sub
            press("Col2")
            Assert.Equal({"Col2"}, grid.Selected.Columns.Select(Function(h) h.Column.Key))
            press("Col5")
            Assert.Equal({"Col5"}, grid.Selected.Columns.Select(Function(h) h.Column.Key))
        Finally
            f.Dispose()
        End Try
    End Sub

    ' frmEmptyMessage: "No rows in the data source" binds the empty Customers table; its column headers show above the message.
    <Fact>
    Public Sub EmptyMessage_EmptyTableShowsItsHeaders()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmEmptyMessage = OpenSample(Of frmEmptyMessage)(explorer, "EmptyMessage", New List(Of String))
            Field(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(form, "cmbEmptyMssgVisible").SelectedIndex = 1
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Assert.Equal(0, grid.Rows.Count)
            grid.Refresh()
            Dim header As HeaderBase = grid.DisplayLayout.Bands(0).Columns("CompanyName").Header
            Assert.NotNull(grid.DisplayLayout.UIElement.GetDescendant(GetType(HeaderUIElement), header))
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
