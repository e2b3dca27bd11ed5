' Each test opens a sample through the explorer and changes one setting the way the sample's own
' controls would: an appearance, a filter operator, a summary style or a row spacing. It then
' checks the result by painting the grid into a bitmap and reading pixels, or by comparing cell
' rectangles. CellRect gives a cell's element rectangle, and Draw renders the whole grid at its
' own size, so points taken from those rectangles can be read straight from Draw's image. Each
' test disposes the explorer in Finally, whether or not an assertion fails.
Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' Selected row looks, the empty message's look, filter row operators, group-by summary cells, row spacing.
Public Class GridLooksMoreTests

    ''' <summary>
    ''' Renders from 0,0 at the control's size, so grid coordinates index the bitmap one to one; the
    ''' caller owns the bitmap and disposes it in a Using block.
    ''' </summary>
    Private Shared Function Draw(ByVal grid As Control) As Bitmap
        Dim bitmap As New Bitmap(grid.Width, grid.Height)
        grid.DrawToBitmap(bitmap, New Rectangle(Point.Empty, grid.Size))
        Return bitmap
    End Function

    ''' <summary>
    ''' Both Nothing arguments ask for the cell's element without naming a scroll region; the tests
    ''' use the rectangle as a position in Draw's bitmap.
    ''' </summary>
    Private Shared Function CellRect(ByVal cell As UltraGridCell) As Rectangle
        Return cell.GetUIElement(Nothing, Nothing).Rect
    End Function

    ' frmAppearances: the tree's SelectedRowAppearance and SelectedCellAppearance (what the picker edits) colour a selected row and a selected cell.
    <Fact>
    Public Sub Appearances_SelectedRowAndCellTakeTheirAppearances()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAppearances = OpenSample(Of frmAppearances)(explorer, "Appearances", New List(Of String))
            DirectCast(Field(Of TreeNode)(form, "m_SelectedRowAppearanceNode").Tag, Infragistics.Win.Appearance).BackColor = Color.Lime
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "gridAppearances")
            ' Set before row 2 is selected, so the row's selection goes through the default select
            ' type whatever the sample had set.
            grid.DisplayLayout.Override.SelectTypeRow = SelectType.Default
            DirectCast(Field(Of TreeNode)(form, "m_SelectedCellAppearanceNode").Tag, Infragistics.Win.Appearance).BackColor = Color.Orange
            grid.Rows(2).Selected = True
            grid.Selected.Cells.Add(grid.Rows(4).Cells("LastName"))
            Dim r As Rectangle = CellRect(grid.Rows(2).Cells("FirstName"))
            Dim c As Rectangle = CellRect(grid.Rows(4).Cells("LastName"))
            Using drawn As Bitmap = Draw(grid)
                ' Seven pixels in from each cell's corner stays clear of its border and its text,
                ' so the sample reads the back colour alone.
                Assert.Equal(Color.Lime.ToArgb(), drawn.GetPixel(r.X + 7, r.Y + 7).ToArgb())
                Assert.Equal(Color.Orange.ToArgb(), drawn.GetPixel(c.X + 7, c.Y + 7).ToArgb())
            End Using
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmEmptyMessage: a back colour set in the property grid fills the message's area at once, its text in the bold 12 pt font.
    <Fact>
    Public Sub EmptyMessage_DrawnInItsOwnBackColourAndFont()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmEmptyMessage = OpenSample(Of frmEmptyMessage)(explorer, "EmptyMessage", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim redrawn As Boolean = False
            ' DrawToBitmap paints regardless, so this flag is what shows that the appearance
            ' change itself asked the grid to redraw.
            AddHandler grid.Invalidated, Sub(s, e) redrawn = True
            DirectCast(Field(Of PropertyGrid)(form, "pgEmptyMssgAppearance").SelectedObject, Infragistics.Win.Appearance).BackColor = Color.Yellow
            Assert.True(redrawn)
            Using drawn As Bitmap = Draw(grid)
                ' Eight pixels above the bottom, in the middle, lies inside the message area and
                ' below the headers.
                Assert.Equal(Color.Yellow.ToArgb(), drawn.GetPixel(grid.Width \ 2, grid.Height - 8).ToArgb())
                ' Collects the x of every pure red pixel, taken as the message text; on a grid
                ' with no red pixel, Max and Min below throw.
                Dim red As Integer() = (From x In Enumerable.Range(0, grid.Width) From y In Enumerable.Range(0, grid.Height) Where drawn.GetPixel(x, y).ToArgb() = Color.Red.ToArgb() Select x).ToArray()
                Dim plain As Integer = TextRenderer.MeasureText(grid.DisplayLayout.NoDataSourceMessageText, grid.Font).Width
                ' The red span is the drawn text width; if the text measures 200 px in the grid's
                ' font, the span must exceed 240 px to show the larger bold font.
                Assert.True(red.Max() - red.Min() > plain * 1.2, "the message is wider than in the grid's font")
            End Using
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmFilterRow: an unset column reads Default; set to Equals, "ALP" keeps no row and "ALPHA" keeps ALPHA.
    <Fact>
    Public Sub FilterRow_EqualsMatchesTheWholeValue()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmFilterRow = OpenSample(Of frmFilterRow)(explorer, "FilterRow", New List(Of String))
            Dim grid As UltraGrid = form.UltraGrid1
            Dim combo As Infragistics.Win.UltraWinEditors.UltraComboEditor = Field(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(form, "ultraComboEditorColumnFilterOperatorDefaultValue")
            Assert.Equal(FilterOperatorDefaultValue.Default, combo.Value)
            combo.Value = FilterOperatorDefaultValue.Equals
            Dim shown As Func(Of String, String()) =
                Function(text)
                    Dim r As Rectangle = grid.Rows.FilterRow.Cells("CustomerID").GetUIElement(Nothing, Nothing).Rect
                    ' A click in the middle of the filter cell puts it into edit mode, which
                    ' creates the single TextBox the next line fills.
                    GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)})
                    grid.Controls.OfType(Of TextBox)().Single().Text = text
                    ' Leaving edit mode commits the typed text as the filter; rows it rejects then
                    ' report HiddenResolved.
                    grid.PerformAction(UltraGridAction.ExitEditMode)
                    Return grid.Rows.Cast(Of UltraGridRow)().Where(Function(row) Not row.HiddenResolved).Select(Function(row) row.Cells("CustomerID").Text).ToArray()
                End Function
            ' Under Equals only a whole value matches, so "ALP" leaves no row visible, while a
            ' contains-style operator would keep ALPHA.
            Assert.Empty(shown("ALP"))
            Assert.Equal(New String() {"ALPHA"}, shown("ALPHA"))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmSummaries52: SummaryCells shows the group's average in a cell under Price; Text puts it after the description.
    <Fact>
    Public Sub Summaries_GroupBySummaryDisplayStyleShowsCellsOrText()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmSummaries52 = OpenSample(Of frmSummaries52)(explorer, "Summaries52", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "UltraGrid1")
            ' The cast requires the sample to open already grouped; a plain first row throws
            ' InvalidCastException.
            Dim row As UltraGridGroupByRow = DirectCast(grid.Rows(0), UltraGridGroupByRow)
            Dim price As Rectangle = grid.DisplayLayout.Bands(0).Columns("Price").Header.GetUIElement().Rect
            Dim rowRect As Rectangle = row.GetUIElement(Nothing).Rect
            Dim white As Func(Of Boolean) = Function()
                                                Using drawn As Bitmap = Draw(grid)
                                                    ' The point is 3 px into the Price column at the
                                                    ' group row's mid-height: a summary cell there
                                                    ' paints the window colour, while Text style leaves
                                                    ' the row's own background.
                                                    Return drawn.GetPixel(price.X + 3, rowRect.Y + rowRect.Height \ 2).ToArgb() = SystemColors.Window.ToArgb()
                                                End Using
                                            End Function
            Assert.True(white())
            Field(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(form, "ultraComboEditorGroupBySummaryDisplayStyle").Value = GroupBySummaryDisplayStyle.Text
            ' Confirms that the band resolved the new style before the pixel check, so a pixel
            ' failure points at drawing rather than at the setting.
            Assert.Equal(GroupBySummaryDisplayStyle.Text, grid.DisplayLayout.Bands(0).GroupBySummaryDisplayStyleResolved)
            Assert.False(white())
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmRowProperties: the Row Spacing Before slider opens that much space above each row.
    <Fact>
    Public Sub RowProperties_RowSpacingBeforeSpacesTheRows()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowProperties = OpenSample(Of frmRowProperties)(explorer, "RowProperties", New List(Of String))
            Dim grid As UltraGrid = form.gridRowProperties
            ' Row 2's top minus row 1's top is one row's height plus its spacing; a gap of 20
            ' before becomes 40 after a spacing of 20.
            Dim gap As Func(Of Integer) = Function() CellRect(grid.Rows(2).Cells("FirstName")).Y - CellRect(grid.Rows(1).Cells("FirstName")).Y
            Dim before As Integer = gap()
            form.trbRowSpacingBefore.Value = 20
            ' Setting TrackBar.Value raises ValueChanged but not Scroll, so the sample's Scroll
            ' handler is invoked directly.
            Invoke(form, "trbRowSpacingBefore_Scroll", form.trbRowSpacingBefore, EventArgs.Empty)
            Assert.Equal(before + 20, gap())
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
