' Opens frmMain and checks the data grid against statistics recomputed from each row's twelve
' month cells. It checks for eight rows and for Min, Mean, Max, AverageDeviation and Median
' rounded to one decimal. It also checks the ascending May sort, the column fit, and that
' Recalculate gives new figures. Find looks controls up by name through the nested controls. The
' load and recalculate tests share AssertRowStatistics, so both hold the grid to the same
' formulas.
Imports Infragistics.Win.UltraWinGrid
Imports StatisticalCalculations
Imports Xunit

Public Class FrmMainTests

    ''' <summary>
    ''' Find with True also searches child controls; Single throws when the name matches none or
    ''' more than one.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' The month column keys in calendar order; the statistics and range checks read the cells by
    ''' these keys.
    ''' </summary>
    Private Shared ReadOnly Months As String() = {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}

    ' Each row's statistics columns hold the figures of its twelve months, rounded to one decimal.
    Private Shared Sub AssertRowStatistics(row As UltraGridRow)
        Dim values = Months.Select(Function(m) CDbl(row.Cells(m).Value)).ToArray()
        Dim mean = values.Average()
        Dim sorted = values.OrderBy(Function(v) v).ToArray()
        Assert.Equal(Math.Round(values.Min(), 1), CDbl(row.Cells("Min").Value))
        Assert.Equal(Math.Round(mean, 1), CDbl(row.Cells("Mean").Value))
        Assert.Equal(Math.Round(values.Max(), 1), CDbl(row.Cells("Max").Value))
        ' Average deviation is the mean absolute distance from the mean: 2, 4 and 6 have mean 4
        ' and give (2+0+2)/3, which rounds to 1.3.
        Assert.Equal(Math.Round(values.Average(Function(v) Math.Abs(v - mean)), 1), CDbl(row.Cells("AverageDeviation").Value))
        ' With twelve values the median is the mean of the sixth and seventh smallest, indexes 5
        ' and 6 of the sorted copy; sorted 1 to 12 gives (6+7)/2 = 6.5.
        Assert.Equal(Math.Round((sorted(5) + sorted(6)) / 2, 1), CDbl(row.Cells("Median").Value))
    End Sub

    <Fact>
    Public Sub Load_FillsEightRowsWithTheirStatistics()
        Dim form As New frmMain()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "gridData")
            Assert.Equal(8, grid.Rows.Count)
            For Each row As UltraGridRow In grid.Rows
                AssertRowStatistics(row)
                ' One base a row keeps its figures within a span of 9.
                Dim values = Months.Select(Function(m) CDbl(row.Cells(m).Value))
                Assert.InRange(values.Max() - values.Min(), 0, 9)
            Next
            ' The caption is read by index, so this also pins the Average Deviation column at
            ' position 16 of band 0.
            Assert.Equal("Average Deviation", grid.DisplayLayout.Bands(0).Columns(16).Header.Caption)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Recalculate_ReplacesTheRowsWithNewFigures()
        Dim form As New frmMain()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "gridData")
            ' All rows' month figures are flattened row by row, so a change in any single cell
            ' makes the arrays differ.
            Dim before = grid.Rows.Cast(Of UltraGridRow)().SelectMany(Function(r) Months.Select(Function(m) CDbl(r.Cells(m).Value))).ToArray()
            Find(Of Button)(form, "btnRecalculate").PerformClick()
            Assert.Equal(8, grid.Rows.Count)
            Dim after = grid.Rows.Cast(Of UltraGridRow)().SelectMany(Function(r) Months.Select(Function(m) CDbl(r.Cells(m).Value))).ToArray()
            Assert.NotEqual(before, after)
            For Each row As UltraGridRow In grid.Rows
                AssertRowStatistics(row)
            Next
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_SortsTheRowsByTheDesignersAscendingMayColumn()
        Dim form As New frmMain()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "gridData")
            Dim may = grid.DisplayLayout.Bands(0).Columns("May")
            Assert.Equal(SortIndicator.Ascending, may.SortIndicator)
            ' SortedColumns(0) being May makes May the first sort key, not only a column showing
            ' an indicator.
            Assert.Same(may, grid.DisplayLayout.Bands(0).SortedColumns(0))
            Dim values = grid.Rows.Cast(Of UltraGridRow)().Select(Function(r) CDbl(r.Cells("May").Value)).ToArray()
            ' The rows in display order must equal a sorted copy of themselves, i.e. ascend by
            ' May.
            Assert.Equal(values.OrderBy(Function(v) v).ToArray(), values)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_AutoFitsAllColumnsSoTheStatisticsShow()
        Dim form As New frmMain()
        Try
            form.Show()
            ' DoEvents lets pending layout and paint messages run, so the cells have UI elements
            ' with real rectangles.
            Application.DoEvents()
            Dim grid = Find(Of UltraGrid)(form, "gridData")
            ' The auto-resized months, the spacer and the five statistics share the grid's width.
            Dim median = grid.Rows(0).Cells("Median").GetUIElement(Nothing, Nothing).Rect
            Assert.True(median.Width > 20)
            ' A width over 20 means Median is not squeezed away; a right edge within the client
            ' width means it is not pushed past the visible area.
            Assert.True(median.Right <= grid.ClientSize.Width)
        Finally
            form.Close()
        End Try
    End Sub

End Class
