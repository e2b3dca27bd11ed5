' Tests the BindingWcfData chart form. The scatter series and the numeric X axis are reached
' through the private DataChart field by reflection. The combos and the checkbox are set as a user
' would set them, and after each change the series' member paths, trend line and axis title are
' checked. The axis label formatter, a private shared method, is called directly with chosen
' values.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class BindingWcfDataTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function Chart(form As BindingWcfData) As UltraDataChart
        ' DataChart is a non-public instance field, so it can only be read by reflection.
        Return DirectCast(GetType(BindingWcfData).GetField("DataChart", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), UltraDataChart)
    End Function

    Private Shared Function Scatter(form As BindingWcfData) As ScatterSeries
        ' The first series is taken as the scatter series; DirectCast throws if it is of another
        ' type.
        Return DirectCast(Chart(form).Series(0), ScatterSeries)
    End Function

    Private Shared Function FormatLabel(value As Double) As String
        Dim method = GetType(BindingWcfData).GetMethod("OnNumericAxisFormatLabel", BindingFlags.Static Or BindingFlags.NonPublic)
        ' The formatter is Shared, so it is invoked with Nothing as the target and gets an
        ' AxisLabelInfo whose only set member is Value.
        Return DirectCast(method.Invoke(Nothing, New Object() {New AxisLabelInfo() With {.Value = value}}), String)
    End Function

    <Fact>
    Public Sub Load_ChartsTheCountriesByPopulationAndDebtPerCapita()
        Dim form As New BindingWcfData()
        Try
            form.Show()
            Dim series = Scatter(form)
            Assert.NotEmpty(DirectCast(series.DataSource, IEnumerable).Cast(Of Object)())
            Assert.Equal("Population", series.XMemberPath)
            Assert.Equal("DebtPerCaptia", series.YMemberPath)
            Assert.Equal(TrendLineType.PowerLawFit, series.TrendLineType)
            Assert.False(String.IsNullOrEmpty(DirectCast(Chart(form).Axes(0), NumericXAxis).Title))
            ' More than one row in the trend line combo means it offers a choice, not a single
            ' fixed entry.
            Assert.True(Find(Of UltraCombo)(form, "cmbTrendline").Rows.Count > 1)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingTheXAxisData_RebindsTheSeriesAndRetitlesTheAxis()
        Dim form As New BindingWcfData()
        Try
            form.Show()
            Dim combo = Find(Of UltraCombo)(form, "cmbDataAxisX")
            ' Each X axis row has a Key column, the member path the series binds to, and a Value
            ' column, the text used as the axis title. The row is picked by Key, and the title is
            ' checked against Value.
            Dim row = combo.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells("Key").Value.ToString() = "GdpPerCapita")
            combo.SelectedRow = row
            Assert.Equal("GdpPerCapita", Scatter(form).XMemberPath)
            Assert.Equal(row.Cells("Value").Value, DirectCast(Chart(form).Axes(0), NumericXAxis).Title)
            ' Changing the X data leaves the Y member path as Load set it.
            Assert.Equal("DebtPerCaptia", Scatter(form).YMemberPath)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingATrendline_SetsItOnTheSeries()
        Dim form As New BindingWcfData()
        Try
            form.Show()
            Dim combo = Find(Of UltraCombo)(form, "cmbTrendline")
            ' The row is matched by the text of its list object, and the series must then carry
            ' the TrendLineType of that name.
            combo.SelectedRow = combo.Rows.Cast(Of UltraGridRow)().First(Function(r) r.ListObject.ToString() = "LinearFit")
            Assert.Equal(TrendLineType.LinearFit, Scatter(form).TrendLineType)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheTrendlineCheckBox_HidesAndRestoresThePowerLawFit()
        Dim form As New BindingWcfData()
        Try
            form.Show()
            Dim check = Find(Of UltraCheckEditor)(form, "chkShowSeriesTrendline")
            check.Checked = False
            Assert.Equal(TrendLineType.None, Scatter(form).TrendLineType)
            check.Checked = True
            ' Checking the box again brings back PowerLawFit, the trend line Load set.
            Assert.Equal(TrendLineType.PowerLawFit, Scatter(form).TrendLineType)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AxisLabels_AreScaledByMagnitude()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' Invariant culture makes the decimal separator a dot on any machine. Finally restores the
        ' thread's culture so later tests are unaffected.
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Try
            ' Values below 1000 keep their digits. Larger values are divided and given a space and
            ' a suffix: 1500 gives "1.5 K", 2,500,000 gives "2.5 M", 3e9 gives "3 B" and 4.2e12
            ' gives "4.2 T".
            Assert.Equal("0.005", FormatLabel(0.005))
            Assert.Equal("0.5", FormatLabel(0.5))
            Assert.Equal("12.5", FormatLabel(12.5))
            Assert.Equal("1.5 K", FormatLabel(1500))
            Assert.Equal("2.5 M", FormatLabel(2500000))
            Assert.Equal("3 B", FormatLabel(3000000000.0))
            Assert.Equal("4.2 T", FormatLabel(4200000000000.0))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
