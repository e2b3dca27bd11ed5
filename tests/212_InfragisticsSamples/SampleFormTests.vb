' Checks two things on the sample form's chart: the three label combos change how the axes format
' their labels, and the reset-zoom button returns the chart to full scale. Each test shows the
' form and pumps messages so the load handlers have run. It then finds the single chart under
' PanelCenter and closes the form in Finally. Label reads the axis's private FormatLabel delegate
' and calls it directly, so the label text is checked without drawing the chart.
Imports System.Reflection
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Searches every nested control, and Single throws if the name is missing or appears more than
    ''' once.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>The label text the chart gets from the axis' FormatLabel handler.</summary>
    Private Shared Function Label(axis As Axis, info As AxisLabelInfo) As String
        ' FormatLabel is a non-public field, so it is read by reflection; if the field is renamed,
        ' GetField returns Nothing and GetValue throws.
        Dim handler = DirectCast(GetType(Axis).GetField("FormatLabel", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(axis), AxisFormatLabelHandler)
        Return handler(info)
    End Function

    Private Shared Function Chart(form As Form) As UltraDataChart
        ' Looks only at PanelCenter's children and their own children, and requires exactly one
        ' UltraDataChart among them.
        Return DirectCast(form.Controls.Find("PanelCenter", True).Single().Controls.OfType(Of Control)().SelectMany(Function(c) c.Controls.OfType(Of Control)().Concat({c})).OfType(Of UltraDataChart)().Single(), UltraDataChart)
    End Function

    <Fact>
    Public Sub FormatCombos_ChangeAxisLabels()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim dataChart = Chart(form)
            Dim point = DirectCast(DirectCast(dataChart.Axes(0), CategoryXAxis).DataSource, List(Of DataStockPoint))(0)
            Assert.Equal(point.Date.ToString("yyyy/MM/dd"), Label(dataChart.Axes(0), New AxisLabelInfo With {.Item = point}))
            ' The expected strings use the same format under the current culture, so the test does
            ' not depend on the currency sign.
            Assert.Equal(String.Format("{0:c0}", 10250.0), Label(dataChart.Axes(1), New AxisLabelInfo With {.Value = 10250}))

            Find(Of UltraComboEditor)(form, "cmbXAxisLabel").SelectedIndex = 1
            Find(Of UltraComboEditor)(form, "cmbYAxisLabel").SelectedIndex = 1
            Find(Of UltraComboEditor)(form, "cmbY2AxisLabel").SelectedIndex = 1
            Assert.Equal(point.Date.ToString("yyyy"), Label(dataChart.Axes(0), New AxisLabelInfo With {.Item = point}))
            ' The comma just before the point divides by 1000, so 10250 becomes 10.25 thousand,
            ' shown with one decimal and a K suffix; on the next line, 105000 becomes "105 K".
            Assert.Equal(String.Format("${0:#,0,.0} K", 10250.0), Label(dataChart.Axes(1), New AxisLabelInfo With {.Value = 10250}))
            Assert.Equal(String.Format("{0:#,.#} K", 105000.0), Label(dataChart.Axes(2), New AxisLabelInfo With {.Value = 105000}))
            ' Anything other than a stock point shows as the label info's own text.
            Dim other As New AxisLabelInfo With {.Item = 12}
            Assert.Equal(other.ToString(), Label(dataChart.Axes(0), other))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ResetZoomButton_RestoresFullView()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim dataChart = Chart(form)
            dataChart.WindowScaleHorizontal = 0.25
            dataChart.WindowScaleVertical = 0.5
            ' Both window scales are set below 1 first, so the click must restore each one to 1.0.
            Find(Of UltraButton)(form, "btnResetZoom").PerformClick()
            Assert.Equal(1.0, dataChart.WindowScaleHorizontal)
            Assert.Equal(1.0, dataChart.WindowScaleVertical)
        Finally
            form.Close()
        End Try
    End Sub

End Class
