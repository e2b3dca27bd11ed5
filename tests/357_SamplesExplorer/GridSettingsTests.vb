' Checks summary-footer, preview, band-spacing and add-row settings by the row positions they
' cause or by the pixels drawn in a chosen area. CountPixels draws the whole grid and counts the
' pixels in a rectangle that a predicate picks. The tests measure before and after flipping a
' setting on the sample form, then compare the two results. Each test disposes its explorer in
' finally.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The summary footer's caption, the preview's lines, the space between bands and the add row's prompt column.
Public Class GridSettingsTests

    ''' <summary>How many pixels of the grid's area the test picks.</summary>
    Private Shared Function CountPixels(ByVal grid As UltraGrid, ByVal area As Rectangle, ByVal pick As Func(Of Color, Boolean)) As Integer
        ' The area is half-open, from Left to Right minus 1 and Top to Bottom minus 1. An empty
        ' area counts 0, and an area outside the grid makes GetPixel throw.
        Dim count As Integer = 0
        Using picture As New Bitmap(grid.Width, grid.Height)
            grid.DrawToBitmap(picture, New Rectangle(0, 0, grid.Width, grid.Height))
            For x As Integer = area.Left To area.Right - 1
                For y As Integer = area.Top To area.Bottom - 1
                    If pick(picture.GetPixel(x, y)) Then count += 1
                Next
            Next
        End Using
        Return count
    End Function

    ' frmSummaries52: "Show caption" puts the footer's caption on a line above the summaries, and a new caption text shows there.
    <Fact>
    Public Sub Summaries_ShowCaptionShowsTheFooterCaption()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmSummaries52 = OpenSample(Of frmSummaries52)(explorer, "Summaries52", New List(Of String))
            Dim grid As UltraGrid = form.UltraGrid1
            ' Ungrouped, so grid.Rows(0) is a data row, not a group-by row.
            form.ultraCheckEditorOutlookGroupBy.Checked = False
            Dim first As UltraGridRow = grid.Rows(0)
            ' The first row's top before the caption line is added, used to size the caption's
            ' strip.
            Dim top As Integer = RowBounds(grid, first).Top
            form.ultraCheckEditorSummaryFooterCaption.Checked = True
            ' The strip runs from the header's bottom, 100 pixels wide and as tall as the first
            ' row moved down. For example, a top going from 40 to 58 gives an 18-pixel strip.
            Dim captionLine As New Rectangle(0, grid.DisplayLayout.Bands(0).Columns(0).Header.GetUIElement().Rect.Bottom, 100, RowBounds(grid, first).Top - top)
            Assert.True(captionLine.Height > 0)
            Dim dark As Func(Of Color, Boolean) = Function(c) c.GetBrightness() < 0.3
            Dim totals As Integer = CountPixels(grid, captionLine, dark)
            Assert.True(totals > 0)
            ' Longer caption text should draw more dark pixels in the same strip.
            form.ultraTextEditorSummaryFooterCaption.Text = "Grand totals of all"
            Assert.True(CountPixels(grid, captionLine, dark) > totals)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmRowProperties: with Auto Preview on (AutoPreviewMaxLines 2), a long preview takes two lines, not more, and a short one one.
    <Fact>
    Public Sub RowProperties_LongPreviewWrapsOntoTwoLines()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowProperties = OpenSample(Of frmRowProperties)(explorer, "RowProperties", New List(Of String))
            Dim grid As UltraGrid = form.gridRowProperties
            form.chkAutoPreview.Checked = True
            ' Eight joined copies, about 400 characters, are far more than two lines need, so the
            ' two-line limit is what stops the wrap.
            grid.Rows(1).Cells("Preview").Value = String.Join(" ", Enumerable.Repeat("This preview is long enough to need several lines.", 8))
            Dim shortGap As Integer = RowBounds(grid, grid.Rows(3)).Top - RowBounds(grid, grid.Rows(2)).Top
            Dim longGap As Integer = RowBounds(grid, grid.Rows(2)).Top - RowBounds(grid, grid.Rows(1)).Top
            ' Row 2 has a one-line preview, so its gap to row 3 minus its height is one preview
            ' line. For example, a gap of 40 and a height of 20 give a 20-pixel line.
            Dim previewLine As Integer = shortGap - RowBounds(grid, grid.Rows(2)).Height
            ' Row 1 must be exactly one preview line taller than row 2: two lines, not more. With
            ' the numbers above, that is 60.
            Assert.Equal(shortGap + previewLine, longGap)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmViewStyles, multi-band vertical: unticking Spacing (InterBandSpacing 5) puts 5 pixels more between a row and its child band's rows.
    <Fact>
    Public Sub ViewStyles_InterBandSpacingMovesTheChildBand()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmViewStyles = OpenSample(Of frmViewStyles)(explorer, "ViewStyles", New List(Of String))
            Dim grid As UltraGrid = form.UltraGrid1
            form.optMultiBand.Checked = True
            form.optVertical.Checked = True
            grid.Rows(0).Expanded = True
            Dim child As UltraGridRow = grid.Rows(0).ChildBands(0).Rows(0)
            ' The gap between the expanded row's bottom and its first child row's top, with
            ' Spacing as the sample starts.
            Dim gap As Integer = RowBounds(grid, child).Top - RowBounds(grid, grid.Rows(0)).Bottom
            form.chkSpacing.Checked = True
            Dim wide As Integer = RowBounds(grid, child).Top - RowBounds(grid, grid.Rows(0)).Bottom
            form.chkSpacing.Checked = False
            Assert.Equal(gap + 5, RowBounds(grid, child).Top - RowBounds(grid, grid.Rows(0)).Bottom)
            ' With Spacing ticked, the gap must be at least 20 more than the starting gap. For
            ' example, a starting gap of 0 expects at least 20 ticked and exactly 5 unticked.
            Assert.True(wide >= gap + 20)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmAddRow: with LastName as the prompt field, the add row's prompt stands in its LastName cell, no longer from the row's left edge.
    <Fact>
    Public Sub AddRow_PromptFieldPutsThePromptInItsColumn()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAddRow = OpenSample(Of frmAddRow)(explorer, "AddRow", New List(Of String))
            Dim grid As UltraGrid = form.UltraGrid1
            Dim band As UltraGridBand = grid.DisplayLayout.Bands(0)
            Dim addRow As Rectangle = RowBounds(grid, grid.Rows.TemplateAddRow)
            ' Combines the column header's horizontal span with the add row's vertical span to
            ' give that column's cell in the add row.
            Dim cellArea As Func(Of String, Rectangle) = Function(key) New Rectangle(band.Columns(key).Header.GetUIElement().Rect.Left, addRow.Top, band.Columns(key).Header.GetUIElement().Rect.Width, addRow.Height)
            Dim promptColour As Color = grid.DisplayLayout.Override.TemplateAddRowPromptAppearance.ForeColor
            ' An exact colour match, so only pixels drawn in the prompt appearance's fore colour
            ' count.
            Dim prompt As Func(Of Color, Boolean) = Function(c) c.ToArgb() = promptColour.ToArgb()
            Assert.True(CountPixels(grid, cellArea("FirstName"), prompt) > 0)
            ' The combo takes the column object, and the band's prompt field then reads back as
            ' its key.
            form.ultraComboEditorSpecialRowPromptField.Value = band.Columns("LastName")
            Assert.Equal("LastName", band.SpecialRowPromptField)
            Assert.Equal(0, CountPixels(grid, cellArea("FirstName"), prompt))
            Assert.True(CountPixels(grid, cellArea("LastName"), prompt) > 0)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
