Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' 357's grid samples whose settings the grid now shows, each opened from the explorer's tree.
Public Class GridSamplesTests

    Private Shared Function Open(Of T As Form)(ByVal explorer As frmMain, ByVal key As String) As T
        Dim shown As New List(Of String)
        Dim form As T = OpenSample(Of T)(explorer, key, shown)
        Assert.Empty(shown)
        Assert.NotNull(form)
        Return form
    End Function

    ''' <summary>The grid's bitmap as drawn on screen.</summary>
    Private Shared Function Draw(ByVal grid As Control) As Bitmap
        Dim bitmap As New Bitmap(grid.Width, grid.Height)
        grid.DrawToBitmap(bitmap, New Rectangle(Point.Empty, grid.Size))
        Return bitmap
    End Function

    Private Shared Function PrivateCall(ByVal owner As Object, ByVal name As String, ByVal ParamArray args As Object()) As Object
        Return owner.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(owner, args)
    End Function

    ' frmSummaries52: the Units header's summary button opens the summary dialog; ticking Sum adds a sum of the column.
    <Fact>
    Public Sub Summaries_HeaderButtonOpensTheSummaryDialog()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmSummaries52 = Open(Of frmSummaries52)(explorer, "Summaries52")
            Dim grid As UltraGrid = form.UltraGrid1
            Dim units As UltraGridColumn = grid.DisplayLayout.Bands(0).Columns("Units")
            Dim headers As IEnumerable = DirectCast(PrivateCall(grid, "GetHeaderBounds"), IEnumerable)
            Dim bounds As Rectangle = headers.Cast(Of Object)().Where(Function(h) h.GetType().GetProperty("Key").GetValue(h, Nothing) Is units.Header).Select(Function(h) DirectCast(h.GetType().GetProperty("Value").GetValue(h, Nothing), Rectangle)).First()
            Dim press As New MouseEventArgs(MouseButtons.Left, 1, bounds.Right - bounds.Height \ 2, bounds.Y + bounds.Height \ 2, 0)
            Dim closer As New Timer() With {.Interval = 100}
            AddHandler closer.Tick, Sub(s, e)
                                        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                            closer.Stop()
                                            dialog.Controls.OfType(Of CheckBox)().Single(Function(c) c.Text = "Sum").Checked = True
                                            dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = "OK").PerformClick()
                                        Next
                                    End Sub
            closer.Start()
            Try
                Invoke(grid, "OnMouseDown", press)
                Invoke(grid, "OnMouseUp", press)
            Finally
                closer.Dispose()
            End Try
            Dim sum As SummarySettings = grid.DisplayLayout.Bands(0).Summaries.Cast(Of SummarySettings)().Single(Function(s) s.SourceColumn Is units AndAlso s.SummaryType = SummaryType.Sum)
            Assert.Equal("Sum = 1271", grid.Rows.SummaryValues.Single(Function(v) v.SummarySettings Is sum).SummaryText)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmAccessView: the outer grid's rows (with no child band) show the expansion indicator its Always setting asks for; a click on it expands the row and places the inner grid under it.
    <Fact>
    Public Sub AccessView_ExpandButtonOpensTheInnerGrid()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAccessView = Open(Of frmAccessView)(explorer, "AccessView")
            Dim outer As UltraGrid = Field(Of UltraGrid)(form, "gridAccessViewOuter")
            Dim inner As UltraGrid = Field(Of UltraGrid)(form, "gridAccessViewInner")
            Dim row As UltraGridRow = outer.Rows(1)
            Dim rect As Rectangle = row.GetUIElement().Rect
            Dim press As New MouseEventArgs(MouseButtons.Left, 1, CInt(PrivateCall(outer, "RowIndent", row.Band)) - 8, rect.Y + rect.Height \ 2, 0)
            Invoke(outer, "OnMouseDown", press)
            Invoke(outer, "OnMouseUp", press)
            Application.DoEvents()
            Assert.True(row.Expanded)
            Assert.Equal(outer.Top + rect.Bottom + 2, inner.Top)
            Assert.True(inner.Left >= outer.Left)
            ' The row's spacing leaves room for the inner grid: the next row starts below it.
            Assert.True(outer.Rows(2).GetUIElement().Rect.Top >= inner.Bottom - outer.Top)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmMergedCells: with merge style Always, Germany's three rows show one merged Country cell in the merged cell appearance's LightYellow.
    <Fact>
    Public Sub MergedCells_EqualCountriesShowAsOneCell()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmMergedCells = Open(Of frmMergedCells)(explorer, "MergedCells")
            Dim grid As UltraGrid = form.UltraGrid1
            Dim germany As List(Of UltraGridRow) = grid.Rows.Cast(Of UltraGridRow)().Where(Function(r) CStr(r.Cells("Country").Value) = "Germany").ToList()
            Assert.Equal(3, germany.Count)
            Dim first As Rectangle = germany(0).GetUIElement().Rect
            Dim country As Rectangle = germany(0).Cells("Country").GetUIElement(Nothing, Nothing).Rect
            Using bitmap As Bitmap = Draw(grid)
                ' The line between the first two Germany rows is covered by the merged cell.
                Assert.Equal(Color.LightYellow.ToArgb(), bitmap.GetPixel(country.X + country.Width \ 2, first.Bottom - 1).ToArgb())
            End Using
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmEmptyRows: "Show Empty Rows" fills the grid below the data with empty rows; unticked, the empty space shows.
    <Fact>
    Public Sub EmptyRows_FillTheGridBelowTheRows()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmEmptyRows = Open(Of frmEmptyRows)(explorer, "EmptyRows")
            Dim grid As UltraGrid = form.UltraGrid1
            Dim last As Rectangle = grid.Rows(grid.Rows.Count - 1).GetUIElement().Rect
            Dim cell As Rectangle = grid.Rows(0).Cells(1).GetUIElement(Nothing, Nothing).Rect
            ' An empty row's cell border; the layout's white shows there without empty rows.
            Dim probe As New Point(cell.X, last.Bottom + 2 * last.Height + last.Height \ 2)
            Assert.True(form.ultraCheckEditorShowEmptyRows.Checked)
            Using bitmap As Bitmap = Draw(grid)
                Assert.Equal(SystemColors.ControlLight.ToArgb(), bitmap.GetPixel(probe.X, probe.Y).ToArgb())
            End Using
            form.ultraCheckEditorShowEmptyRows.Checked = False
            Using bitmap As Bitmap = Draw(grid)
                Assert.Equal(SystemColors.Window.ToArgb(), bitmap.GetPixel(probe.X, probe.Y).ToArgb())
            End Using
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmSiblingBandOrder: Child Band 1 set to position 2 shows last, under Child Bands 2 and 3, in an expanded row.
    <Fact>
    Public Sub SiblingBandOrder_PositionMovesTheChildBand()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmSiblingBandOrder = Open(Of frmSiblingBandOrder)(explorer, "SiblingBandOrder")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Field(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(form, "uneChild1").Value = 2
            grid.Rows(0).Expanded = True
            Dim top As Func(Of String, Integer) = Function(key) grid.Rows(0).ChildBands(key).Rows(0).GetUIElement().Rect.Top
            Assert.True(top("Child Band 2") < top("Child Band 3"))
            Assert.True(top("Child Band 3") < top("Child Band 1"))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmColumnChooser: a header dragged onto the chooser hides its column, which the chooser then lists unticked;
    ' ticking it there shows the column again.
    <Fact>
    Public Sub ColumnChooser_DraggedHeaderIsHiddenAndListed()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnChooser = Open(Of frmColumnChooser)(explorer, "ColumnChooser")
            Dim grid As UltraGrid = form.UltraGrid1
            Dim chooser As UltraGridColumnChooser = Field(Of UltraGridColumnChooser)(form, "ultraGridColumnChooser1")
            Dim list As CheckedListBox = chooser.Controls.OfType(Of CheckedListBox)().Single()
            Dim contact As UltraGridColumn = grid.DisplayLayout.Bands(0).Columns("ContactName")
            Dim headers As IEnumerable = DirectCast(PrivateCall(grid, "GetHeaderBounds"), IEnumerable)
            Dim bounds As Rectangle = headers.Cast(Of Object)().Where(Function(h) h.GetType().GetProperty("Key").GetValue(h, Nothing) Is contact.Header).Select(Function(h) DirectCast(h.GetType().GetProperty("Value").GetValue(h, Nothing), Rectangle)).First()
            Dim target As Point = grid.PointToClient(chooser.PointToScreen(New Point(chooser.Width \ 2, chooser.Height \ 2)))
            Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, bounds.X + 10, bounds.Y + 5, 0))
            Invoke(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, bounds.X + 40, bounds.Y + 40, 0))
            Invoke(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, target.X, target.Y, 0))
            Invoke(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, target.X, target.Y, 0))
            Application.DoEvents()
            Assert.True(contact.Hidden)
            ' The chooser lists all columns (its default style), the hidden one unchecked.
            Dim index As Integer = list.Items.IndexOf("ContactName")
            Assert.False(list.GetItemChecked(index))
            list.SetItemChecked(index, True)
            Assert.False(contact.Hidden)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmViewStyles: Single Band shows no child rows under an expanded row; Multi Band with Horizontal shows them right of their parent's cells.
    <Fact>
    Public Sub ViewStyles_SingleBandAndHorizontal()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmViewStyles = Open(Of frmViewStyles)(explorer, "ViewStyles")
            Dim grid As UltraGrid = form.UltraGrid1
            Assert.True(form.optSingleBand.Checked)
            grid.Rows(0).Expanded = True
            Assert.Null(grid.Rows(0).ChildBands(0).Rows(0).GetUIElement())
            form.optMultiBand.Checked = True
            form.optHorizontal.Checked = True
            grid.Rows(0).Expanded = True
            Dim parentRight As Integer = grid.Rows(0).Cells.Cast(Of UltraGridCell)().Where(Function(c) Not c.Column.Hidden).Max(Function(c) c.GetUIElement(Nothing, Nothing).Rect.Right)
            Dim child As UltraGridRow = grid.Rows(0).ChildBands(0).Rows(0)
            Dim childLeft As Integer = child.Cells.Cast(Of UltraGridCell)().Where(Function(c) Not c.Column.Hidden).Min(Function(c) c.GetUIElement(Nothing, Nothing).Rect.Left)
            Assert.True(childLeft > parentRight)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
