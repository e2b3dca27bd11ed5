' Tests of the axis gridline sample: Run shows a SampleForm and passes it with its category chart,
' found by name. Each test moves a check box or track bar and reads the matching axis stroke,
' thickness or interval back from the chart. Colors are compared through ToArgb, since Color
' equality also weighs whether a color is a named one.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Sub Run(ByVal check As Action(Of SampleForm, UltraCategoryChart))
        Dim form As New SampleForm()
        Try
            form.Show()
            check(form, Find(Of UltraCategoryChart)(form, "ultraCategoryChart1"))
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Throws InvalidCastException if the brush is not a SolidColorBrush.
    ''' </summary>
    Private Shared Function ColorOf(ByVal brush As Brush) As Color
        Return DirectCast(brush, SolidColorBrush).Color
    End Function

    <Fact>
    Public Sub Load_BindsTheWeatherDataAndTitles()
        Run(Sub(form, chart)
                Assert.Equal(14, DirectCast(chart.DataSource, WeatherData).Count)
                Assert.Equal("DayOfMonth", chart.XAxisLabel)
                Assert.Equal("Daily Temperatures", chart.Title)
                Assert.Equal("Day of Month", chart.XAxisTitle)
                Assert.Equal(New String() {"Dates"}, chart.ExcludedProperties)
            End Sub)
    End Sub

    <Fact>
    Public Sub VisibleBoxes_ShowAndHideTheGridlines()
        Run(Sub(form, chart)
                Dim box = Find(Of UltraCheckEditor)(form, "chkXMajorVisible")
                ' Checking the X major box paints the stroke green and unchecking it makes it
                ' transparent; the Y minor box uses red.
                box.Checked = True
                Assert.Equal(Color.Green.ToArgb(), ColorOf(chart.XAxisMajorStroke).ToArgb())
                box.Checked = False
                Assert.Equal(Color.Transparent.ToArgb(), ColorOf(chart.XAxisMajorStroke).ToArgb())
                Find(Of UltraCheckEditor)(form, "chkYMinorVisible").Checked = True
                Assert.Equal(Color.Red.ToArgb(), ColorOf(chart.YAxisMinorStroke).ToArgb())
            End Sub)
    End Sub

    <Fact>
    Public Sub ThicknessTrackBars_SetTheStrokeThickness()
        Run(Sub(form, chart)
                ' Track bar values pass straight through as thicknesses: 4 gives 4.0 and 2 gives
                ' 2.0.
                Find(Of UltraTrackBar)(form, "utbXMajorThickness").Value = 4
                Find(Of UltraTrackBar)(form, "utbYMinorThickness").Value = 2
                Assert.Equal(4.0, chart.XAxisMajorStrokeThickness)
                Assert.Equal(2.0, chart.YAxisMinorStrokeThickness)
            End Sub)
    End Sub

    <Fact>
    Public Sub IntervalTrackBars_XIsInTenthsYIsWhole()
        Run(Sub(form, chart)
                Dim x = Find(Of UltraTrackBar)(form, "utbXMinorInterval")
                Dim y = Find(Of UltraTrackBar)(form, "utbYMinorInterval")
                ' Each value is flipped between 3 and 4 so that it changes whatever it started at;
                ' the X interval is the value in tenths, so 3 gives 0.3, compared to six decimal
                ' places, while Y takes the value as it is.
                x.Value = If(x.Value = 3, 4, 3)
                y.Value = If(y.Value = 3, 4, 3)
                Assert.Equal(x.Value / 10.0, chart.XAxisMinorInterval, 6)
                Assert.Equal(CDbl(y.Value), chart.YAxisMinorInterval)
            End Sub)
    End Sub

End Class
