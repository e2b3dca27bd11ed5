' The category chart sample form is bound to fourteen days of weather data. Each axis control on
' the form must set the matching Y or X label property of UltraCategoryChart1: visibility, angle,
' font size, margins and colour. Run shows the form, hands over its chart, and closes the form
' even if the test throws.
Imports Infragistics.Portable.Components.UI
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Sub Run(test As Action(Of SampleForm, UltraCategoryChart))
        Dim form As New SampleForm()
        Try
            form.Show()
            test(form, form.UltraCategoryChart1)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_BindsTwoWeeksOfWeather()
        Run(Sub(form, chart)
                ' Assert.IsType returns the data source already cast, so Count can be read
                ' directly; 14 items cover two weeks.
                Dim data = Assert.IsType(Of WeatherData)(chart.DataSource)
                Assert.Equal(14, data.Count)
                ' 12 is the Y axis label font size at load, before any slider moves.
                Assert.Equal(12.0, chart.YAxisLabelFontSize)
            End Sub)
    End Sub

    <Fact>
    Public Sub ShowLabelCheckBoxes_HideAndShowEachAxissLabels()
        Run(Sub(form, chart)
                ' Unchecking the Y box must leave the X labels Visible, so the boxes act
                ' independently. Checking Y again restores Visible rather than leaving it
                ' collapsed.
                Find(Of UltraCheckEditor)(form, "chkYAxisShow").Checked = False
                Assert.Equal(Visibility.Collapsed, chart.YAxisLabelVisibility)
                Assert.Equal(Visibility.Visible, chart.XAxisLabelVisibility)
                Find(Of UltraCheckEditor)(form, "chkXAxisShow").Checked = False
                Assert.Equal(Visibility.Collapsed, chart.XAxisLabelVisibility)
                Find(Of UltraCheckEditor)(form, "chkYAxisShow").Checked = True
                Assert.Equal(Visibility.Visible, chart.YAxisLabelVisibility)
            End Sub)
    End Sub

    <Fact>
    Public Sub AngleSliders_SetEachAxissLabelAngle()
        Run(Sub(form, chart)
                Find(Of UltraTrackBar)(form, "utbYAxisRotation").Value = -45
                Find(Of UltraTrackBar)(form, "utbXAxisRotation").Value = 90
                Assert.Equal(-45.0, chart.YAxisLabelAngle)
                Assert.Equal(90.0, chart.XAxisLabelAngle)
            End Sub)
    End Sub

    <Fact>
    Public Sub FontSizeSliders_SetEachAxissLabelFontSize()
        Run(Sub(form, chart)
                Find(Of UltraTrackBar)(form, "utbYAxisFontSize").Value = 20
                Find(Of UltraTrackBar)(form, "utbXAxisFontSize").Value = 30
                Assert.Equal(20.0, chart.YAxisLabelFontSize)
                Assert.Equal(30.0, chart.XAxisLabelFontSize)
            End Sub)
    End Sub

    <Fact>
    Public Sub MarginSliders_SetBothMarginsOfTheirAxis()
        Run(Sub(form, chart)
                ' One margin slider per axis sets both sides: the Y value goes to the left and
                ' right margins, the X value to the top and bottom.
                Find(Of UltraTrackBar)(form, "utbYAxisMargin").Value = 10
                Find(Of UltraTrackBar)(form, "utbXAxisMargin").Value = 25
                Assert.Equal(10.0, chart.YAxisLabelLeftMargin)
                Assert.Equal(10.0, chart.YAxisLabelRightMargin)
                Assert.Equal(25.0, chart.XAxisLabelTopMargin)
                Assert.Equal(25.0, chart.XAxisLabelBottomMargin)
            End Sub)
    End Sub

    <Fact>
    Public Sub ColorPickers_ColourEachAxissLabels()
        Run(Sub(form, chart)
                Find(Of UltraColorPicker)(form, "ucpYAxisColor").Color = Color.Red
                Find(Of UltraColorPicker)(form, "ucpXAxisColor").Color = Color.Blue
                ' The label colours are brushes, and the cast fails unless the form sets a
                ' SolidColorBrush whose Color matches the picked colour.
                Assert.Equal(Color.Red, DirectCast(chart.YAxisLabelTextColor, SolidColorBrush).Color)
                Assert.Equal(Color.Blue, DirectCast(chart.XAxisLabelTextColor, SolidColorBrush).Color)
            End Sub)
    End Sub

End Class
