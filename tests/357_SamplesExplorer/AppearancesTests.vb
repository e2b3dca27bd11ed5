' Tests several Samples Explorer grid samples by drawing the grid to a bitmap and reading pixels
' at offsets inside cell rectangles. Each test builds an explorer with NewExplorer, opens one
' sample form with OpenSample, reaches the form's members by name with Field and Invoke, and
' disposes the explorer in Finally. Draw returns a bitmap the caller owns, and each caller
' disposes it with Using. CellRect gives a cell's rectangle in grid client coordinates, which
' index that bitmap directly.
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' Appearances the grid now draws, per-cell blinking, the band header's rotation and settings that redraw at once.
Public Class AppearancesTests

    ''' <summary>The grid's bitmap as drawn on screen.</summary>
    Private Shared Function Draw(ByVal grid As Control) As Bitmap
        Dim bitmap As New Bitmap(grid.Width, grid.Height)
        ' DrawToBitmap renders the whole control at the bitmap's origin.
        grid.DrawToBitmap(bitmap, New Rectangle(Point.Empty, grid.Size))
        Return bitmap
    End Function

    Private Shared Function CellRect(ByVal cell As UltraGridCell) As Rectangle
        Return cell.GetUIElement(Nothing, Nothing).Rect
    End Function

    ' frmAppearances: the tree's CellAppearance and RowAppearance (what the picker edits) colour the cells yellow and the row red around them, the text white.
    <Fact>
    Public Sub Appearances_CellAndRowAppearanceColoursShow()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAppearances = OpenSample(Of frmAppearances)(explorer, "Appearances", New List(Of String))
            ' The tree nodes' Tags hold the Appearance objects the grid uses, so changing their
            ' colours restyles the grid with no reassignment.
            DirectCast(Field(Of TreeNode)(form, "m_CellAppearanceNode").Tag, Infragistics.Win.Appearance).BackColor = Color.Yellow
            Dim rowAppearance As Infragistics.Win.Appearance = DirectCast(Field(Of TreeNode)(form, "m_RowAppearanceNode").Tag, Infragistics.Win.Appearance)
            rowAppearance.BackColor = Color.Red
            rowAppearance.ForeColor = Color.White
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "gridAppearances")
            Dim r As Rectangle = CellRect(grid.Rows(1).Cells("FirstName"))
            Using drawn As Bitmap = Draw(grid)
                ' At offset (2,2) inside the cell the red row colour shows, at (7,7) the yellow
                ' cell colour, and white must appear somewhere in the cell for the text.
                Assert.Equal(Color.Red.ToArgb(), drawn.GetPixel(r.X + 2, r.Y + 2).ToArgb())
                Assert.Equal(Color.Yellow.ToArgb(), drawn.GetPixel(r.X + 7, r.Y + 7).ToArgb())
                Assert.Contains(Color.White.ToArgb(), From x In Enumerable.Range(r.X, r.Width) From y In Enumerable.Range(r.Y, r.Height) Select drawn.GetPixel(x, y).ToArgb())
            End Using
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmSpecialEffects: Blinking switches the active cell between opaque (its white back) and transparent (the row's colour shows).
    <Fact>
    Public Sub SpecialEffects_BlinkingShowsAndHidesTheCell()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmSpecialEffects = OpenSample(Of frmSpecialEffects)(explorer, "SpecialEffects", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "gridSpecialEffects")
            Dim effect As ComboBox = Field(Of ComboBox)(form, "cboCellEffect")
            ' The Blinking item is found by its text; if it were missing, IndexOf would give -1
            ' and clear the selection.
            effect.SelectedIndex = effect.Items.IndexOf("Blinking")
            ' The active cell's rectangle is captured once, and pixel samples (8,8) inside it on
            ' each fresh drawing.
            Dim r As Rectangle = CellRect(grid.ActiveCell)
            Dim pixel As Func(Of Integer) = Function()
                                                 Using drawn As Bitmap = Draw(grid)
                                                     Return drawn.GetPixel(r.X + 8, r.Y + 8).ToArgb()
                                                 End Using
                                             End Function
            ' After three direct Timer1_Tick calls the cell is expected opaque and white; three
            ' more switch it, so the same pixel is no longer white.
            For i As Integer = 1 To 3
                Invoke(form, "Timer1_Tick", Nothing, EventArgs.Empty)
            Next
            Assert.Equal(Color.White.ToArgb(), pixel())
            For i As Integer = 1 To 3
                Invoke(form, "Timer1_Tick", Nothing, EventArgs.Empty)
            Next
            Assert.NotEqual(Color.White.ToArgb(), pixel())
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmRotatedHeaders: a vertical band header stands its caption's letters one under another, so the column headers under it move down.
    <Fact>
    Public Sub RotatedHeaders_VerticalBandHeaderTakesItsHeight()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRotatedHeaders = OpenSample(Of frmRotatedHeaders)(explorer, "RotatedHeaders", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim header As UltraGridColumn = grid.DisplayLayout.Bands(0).Columns(0)
            ' top reads the y of row 0's cell in the first column, which moves down as the band
            ' header grows.
            Dim top As Func(Of Integer) = Function() CellRect(grid.Rows(0).Cells(header)).Y
            Dim before As Integer = top()
            Field(Of CheckBox)(form, "cbBandVertical").Checked = True
            ' The vertical band header must push the cell down by more than four font heights, and
            ' unchecking must restore the original position exactly.
            Assert.True(top() - before > 4 * grid.Font.Height)
            Field(Of CheckBox)(form, "cbBandVertical").Checked = False
            Assert.Equal(before, top())
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmDataErrorInfo: choosing None redraws the grid at once.
    <Fact>
    Public Sub DataErrorInfo_NoneRedrawsTheGrid()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmDataErrorInfo = OpenSample(Of frmDataErrorInfo)(explorer, "DataErrorInfo", New List(Of String))
            Dim redrawn As Boolean = False
            ' The flag records any Invalidated event raised while the value changes.
            AddHandler form.UltraGrid1.Invalidated, Sub(s, e) redrawn = True
            ' The grid must be invalidated synchronously by this assignment, since the assertion
            ' follows with no message pump in between.
            form.ultraComboEditorDataErrorSupport.Value = SupportDataErrorInfo.None
            Assert.True(redrawn)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
