' Tests a sparkline form bound to a TestData list of nullable doubles. It has combos for the
' display type, for how unknown values are plotted and for a value to blank out, plus a reload
' button. Each test shows a fresh form, pumps it once and closes it on Dispose. Values reads the
' bound data back, so the tests check what the sparkline is given rather than what it draws.
Imports Infragistics.Portable.Components.UI
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests
    Implements IDisposable

    Private ReadOnly form As New SampleForm()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private ReadOnly Property Sparkline As UltraSparkline
        Get
            Return Find(Of UltraSparkline)("UltraSparkline1")
        End Get
    End Property

    ''' <summary>
    ''' Projects each item's Value into an array, where Nothing marks an unknown point.
    ''' </summary>
    Private Function Values() As Double?()
        Return DirectCast(Sparkline.DataSource, TestData).Select(Function(i) i.Value).ToArray()
    End Function

    <Fact>
    Public Sub Load_ShowsTheTestDataAsALine_WithUnknownValuesNotPlotted()
        ' Ten points, some of them negative, and none unknown until a value is picked.
        Assert.Equal(New Double?() {4, 5, 2, 7, -1, 3, -2, 5, 2, 6}, Values())
        Assert.Equal(SparklineDisplayType.Line, Sparkline.DisplayType)
        Assert.Equal(UnknownValuePlotting.DontPlot, Find(Of UltraComboEditor)("comboUnknownValuePlotting").Value)
        ' The blank-out combo lists the data values, starting with the first point, 4.
        Assert.Equal("4", Find(Of UltraComboEditor)("comboDataNull").Items(0).DisplayText)
    End Sub

    <Fact>
    Public Sub AllMarkersBox_ShowsAndHidesTheMarkers()
        Find(Of UltraCheckEditor)("chkAllMarkers").Checked = True
        Assert.Equal(Visibility.Visible, Sparkline.MarkerVisibility)

        Find(Of UltraCheckEditor)("chkAllMarkers").Checked = False
        Assert.Equal(Visibility.Collapsed, Sparkline.MarkerVisibility)
    End Sub

    <Fact>
    Public Sub ChartTypeCombo_SetsTheSparklineType()
        Find(Of UltraComboEditor)("comboChartType").Value = SparklineDisplayType.Column

        Assert.Equal(SparklineDisplayType.Column, Sparkline.DisplayType)
    End Sub

    <Fact>
    Public Sub UnknownValuePlottingCombo_SetsHowTheSparklinePlotsThem()
        Find(Of UltraComboEditor)("comboUnknownValuePlotting").Value = UnknownValuePlotting.LinearInterpolate

        Assert.Equal(UnknownValuePlotting.LinearInterpolate, Sparkline.UnknownValuePlotting)
    End Sub

    <Fact>
    Public Sub PickingAValue_BlanksEveryPointOfThatValue_InFreshData()
        Dim combo = Find(Of UltraComboEditor)("comboDataNull")
        ' Index 1 is the value 5, which sits at positions 1 and 7, so both of those points become
        ' Nothing.
        combo.SelectedIndex = 1

        Assert.Equal(New Double?() {4, Nothing, 2, 7, -1, 3, -2, Nothing, 2, 6}, Values())

        combo.SelectedIndex = 2

        ' Index 2 is the value 2, at positions 2 and 8; the 5s are back, so each pick works on
        ' fresh data, not on the previously blanked list.
        Assert.Equal(New Double?() {4, 5, Nothing, 7, -1, 3, -2, 5, Nothing, 6}, Values())
    End Sub

    <Fact>
    Public Sub Reload_BringsBackTheWholeData_AndClearsThePick()
        Dim combo = Find(Of UltraComboEditor)("comboDataNull")
        combo.SelectedIndex = 0

        ' Index 0 blanked the first point; reload must restore its 4 and leave the combo with no
        ' value.
        Find(Of UltraButton)("btnReload").PerformClick()

        Assert.Equal(4.0, Values()(0))
        Assert.Null(combo.Value)
    End Sub

End Class
