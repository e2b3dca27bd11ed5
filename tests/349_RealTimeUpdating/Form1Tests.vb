' Tests the real-time race form. xUnit creates a new class instance for each test, so every test
' gets a fresh Form1, shown by the constructor and closed by Dispose. Races advance by calling the
' generator's non-public OnTimerTick directly, so the test fixes the number of steps instead of
' waiting on a timer. Results are read from the grid cells, the calc manager's named references
' and the speed labels.
Imports System.Reflection
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid
Imports RealTimeUpdating
Imports RealTimeUpdating.RealTimeUpdating
Imports Xunit

Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    Public Sub New()
        form.Show()
        ' DoEvents lets the pending Load and layout messages run before any test reads the
        ' controls.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The race is stopped only if it is still running, so tests that end mid-race do not leave
        ' the generator going when the form closes.
        If form.CarStatsGeneratorInstance.RaceInProgress Then
            form.CarStatsGeneratorInstance.Stop()
        End If
        form.Close()
    End Sub

    ''' <summary>One simulation step, as the generator's timer gives it.</summary>
    Private Sub Tick()
        ' The tick handler is called with a Nothing sender and empty arguments; each call is one
        ' step.
        GetType(CarStatsGenerator).GetMethod("OnTimerTick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.CarStatsGeneratorInstance, {Nothing, EventArgs.Empty})
    End Sub

    Private Function Cell(rowIndex As Integer, key As String) As Double
        Return Convert.ToDouble(form.ultraGrid1.Rows(rowIndex).Cells(key).Value)
    End Function

    <Fact>
    Public Sub Load_ComputesTheFormulaColumns_FromTheNamedReferences()
        ' Index 2 is the starting selection, and TotalMilesInRace then evaluates to 500. A car
        ' that has not moved therefore shows 500 miles remaining, with 22 fuel remaining, MPG
        ' hidden and the high-speed label at 0.
        Assert.Equal(2, form.coMilesInRace.SelectedIndex)
        Assert.Equal(500.0, form.UltraCalcManager1.NamedReferences("TotalMilesInRace").FormulaResult.ToDouble())
        Assert.Equal(500.0, Cell(0, "MilesRemaining"))
        Assert.Equal(22.0, Cell(0, "FuelRemaining"))
        Assert.True(form.ultraGrid1.DisplayLayout.Bands(0).Columns("MPG").Hidden)
        Assert.Equal("0", form.lblHiSpeed.Text)
    End Sub

    <Fact>
    Public Sub MilesInRaceCombo_SetsTheRaceLength_AndTheMilesRemaining()
        form.coMilesInRace.SelectedIndex = 1
        ' Index 1 writes the formula text 250, and each row's MilesRemaining is recomputed as 250
        ' minus its MilesTraveled.
        Assert.Equal("250", form.UltraCalcManager1.NamedReferences("TotalMilesInRace").Formula)
        For i As Integer = 0 To form.ultraGrid1.Rows.Count - 1
            Assert.Equal(250.0 - Cell(i, "MilesTraveled"), Cell(i, "MilesRemaining"))
        Next
    End Sub

    <Fact>
    Public Sub RefreshIntervalCombo_SetsTheTimersInterval()
        form.coRefreshInterval.SelectedIndex = 2
        ' Index 2 sets the RefreshInterval formula to 1000; starting the race must copy that value
        ' into the generator's private timer field.
        Assert.Equal("1000", form.UltraCalcManager1.NamedReferences("RefreshInterval").Formula)
        form.cmdStartStopRace.PerformClick()
        Dim timer = DirectCast(GetType(CarStatsGenerator).GetField("timer", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form.CarStatsGeneratorInstance), Timer)
        Assert.Equal(1000, timer.Interval)
    End Sub

    <Fact>
    Public Sub StartStopButton_RunsTheRace_AndLocksTheSettingsWhileItRuns()
        ' Starting relabels the button and disables the race-length combo and the New Race button.
        form.cmdStartStopRace.PerformClick()
        Assert.True(form.CarStatsGeneratorInstance.RaceInProgress)
        Assert.Equal("Stop Race", form.cmdStartStopRace.Text)
        Assert.False(form.coMilesInRace.Enabled)
        Assert.False(form.cmdNewRace.Enabled)

        Tick()
        Tick()
        Assert.True(Cell(0, "CurrentSpeed") > 0)
        Assert.True(Cell(0, "MilesTraveled") > 0)
        ' The precision argument 6 compares the values rounded to six decimal places, which
        ' absorbs floating-point rounding in the formula.
        Assert.Equal(500.0 - Cell(0, "MilesTraveled"), Cell(0, "MilesRemaining"), 6)
        ' The speed labels follow the grid's speeds through their formulas.
        Dim speeds = Enumerable.Range(0, form.ultraGrid1.Rows.Count).Select(Function(i) Cell(i, "CurrentSpeed")).ToArray()
        ' The labels are parsed back to numbers: high must be the maximum over all rows, low the
        ' minimum and average the mean.
        Assert.Equal(speeds.Max(), Double.Parse(form.lblHiSpeed.Text))
        Assert.Equal(speeds.Min(), Double.Parse(form.lblLoSpeed.Text))
        Assert.Equal(speeds.Average(), Double.Parse(form.lblAverageSpeed.Text), 6)
        ' The leading-driver label must name row 0's driver.
        Assert.Equal(form.ultraGrid1.Rows(0).Cells("DriverName").Value.ToString(), form.lblLeadingDriver.Text)

        ' Stopping restores the caption and enables the settings again.
        form.cmdStartStopRace.PerformClick()
        Assert.False(form.CarStatsGeneratorInstance.RaceInProgress)
        Assert.Equal("Start Race", form.cmdStartStopRace.Text)
        Assert.True(form.coMilesInRace.Enabled)
        Assert.True(form.cmdNewRace.Enabled)
    End Sub

    <Fact>
    Public Sub NewRaceButton_PutsEveryCarBackAtTheStart()
        form.CarStatsGeneratorInstance.Start()
        Tick()
        form.CarStatsGeneratorInstance.Stop()
        ' New Race resets the underlying data-source rows, not only the grid: speed 0 and 0 miles
        ' traveled.
        form.cmdNewRace.PerformClick()
        For Each row As UltraDataRow In form.ultraDataSource1.Rows
            Assert.Equal(0, CInt(row("CurrentSpeed")))
            Assert.Equal(0.0, CDbl(row("MilesTraveled")))
        Next
    End Sub

    <Fact>
    Public Sub NewRaceButton_ResetsTheComputedColumnsAndSpeeds()
        ' After two steps and a stop, New Race must bring every row back to 500 miles remaining
        ' and a full tank, and both speed labels back to 0.
        form.cmdStartStopRace.PerformClick()
        Tick()
        Tick()
        form.cmdStartStopRace.PerformClick()
        form.cmdNewRace.PerformClick()
        For i As Integer = 0 To form.ultraGrid1.Rows.Count - 1
            Assert.Equal(500.0, Cell(i, "MilesRemaining"))
            Assert.Equal(Cell(i, "FuelCapacity"), Cell(i, "FuelRemaining"))
        Next
        Assert.Equal("0", form.lblHiSpeed.Text)
        Assert.Equal("0", form.lblAverageSpeed.Text)
    End Sub

    <Fact>
    Public Sub CarsAccelerate_ButNeverPassTheirMaximumSpeed()
        form.CarStatsGeneratorInstance.Start()
        form.CarStatsGeneratorInstance.Stop()
        For i As Integer = 1 To 30
            Tick()
        Next
        For Each row As UltraDataRow In form.ultraDataSource1.Rows
            ' After 30 direct steps every car's speed must be at least 1 and at most its own
            ' MaxSpeed.
            Assert.InRange(CInt(row("CurrentSpeed")), 1, CInt(row("MaxSpeed")))
        Next
    End Sub

    <Fact>
    Public Sub TheGrid_DrawsItsRowsOpaque_AndItsHeadersInTheHeaderAppearance()
        Dim grid = form.ultraGrid1
        ' Both rectangles are in grid client coordinates, the same ones the bitmap uses.
        Dim cell = grid.Rows(3).Cells("DriverName").GetUIElement(Nothing, Nothing).Rect
        Dim header = grid.DisplayLayout.Bands(0).Columns("DriverName").Header.GetUIElement().Rect
        Using shot As New Bitmap(grid.Width, grid.Height)
            grid.DrawToBitmap(shot, New Rectangle(0, 0, grid.Width, grid.Height))
            ' The layout's alpha level (30) leaves the text opaque: its foreground alpha is Opaque.
            Dim darkest = Enumerable.Range(cell.Left, cell.Width).SelectMany(Function(x) Enumerable.Range(cell.Top, cell.Height).Select(Function(y) shot.GetPixel(x, y))).Min(Function(c) CInt(c.R) + c.G + c.B)
            Assert.InRange(darkest, 0, 150)
            ' The pixel two in from the header's top-left corner must match the header
            ' appearance's back colour exactly.
            Assert.Equal(grid.DisplayLayout.Override.HeaderAppearance.BackColor.ToArgb(), shot.GetPixel(header.Left + 2, header.Top + 2).ToArgb())
        End Using
    End Sub

End Class
