' Checks the sample category chart: the revenue data bound at load, and the trackbars and colour
' pickers that restyle the tick marks of each axis. Each test shows a fresh form, changes one
' axis's controls, and checks both that axis and a value of the other axis, so each group is shown
' to act only on its own axis.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Searches the whole control tree. It throws when the name matches no control, or more than
    ''' one, or a control of another type.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsAYearOfMonthlyRevenue()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' The chart's data source is the RevenueByDate collection bound at load. It holds
            ' twelve months, January to December 2015, each with positive revenue.
            Dim data = DirectCast(Find(Of UltraCategoryChart)(form, "UltraCategoryChart1").DataSource, RevenueByDate)
            Assert.Equal(12, data.Count)
            Assert.Equal("Jan 2015", data.First().Date)
            Assert.Equal("Dec 2015", data.Last().Date)
            Assert.All(data, Sub(item) Assert.True(item.Revenue > 0))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub XAxisSlidersAndColor_SetTheXAxisTickmarks()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraCategoryChart)(form, "UltraCategoryChart1")
            ' Setting Value and Color runs the form's change handling before the next line, so the
            ' chart already reflects them when the asserts run.
            Find(Of UltraTrackBar)(form, "utbXAxisLength").Value = 12
            Find(Of UltraTrackBar)(form, "utbXAxisThickness").Value = 1
            Find(Of UltraColorPicker)(form, "ucpXAxisColor").Color = Color.Red
            Assert.Equal(12.0, chart.XAxisTickLength)
            Assert.Equal(1.0, chart.XAxisTickStrokeThickness)
            Assert.Equal(Color.Red, DirectCast(chart.XAxisTickStroke, SolidColorBrush).Color)
            ' The Y tick length is still 5, showing that the X controls left the Y axis alone.
            Assert.Equal(5.0, chart.YAxisTickLength)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub YAxisSlidersAndColor_SetTheYAxisTickmarks()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraCategoryChart)(form, "UltraCategoryChart1")
            Find(Of UltraTrackBar)(form, "utbYAxisLength").Value = 20
            Find(Of UltraTrackBar)(form, "utbYAxisThickness").Value = 5
            Find(Of UltraColorPicker)(form, "ucpYAxisColor").Color = Color.Blue
            Assert.Equal(20.0, chart.YAxisTickLength)
            Assert.Equal(5.0, chart.YAxisTickStrokeThickness)
            Assert.Equal(Color.Blue, DirectCast(chart.YAxisTickStroke, SolidColorBrush).Color)
            ' The X stroke thickness is still 3, showing that the Y controls left the X axis
            ' alone.
            Assert.Equal(3.0, chart.XAxisTickStrokeThickness)
        Finally
            form.Close()
        End Try
    End Sub

End Class
