' Checks a category chart bound to energy-use data and the inputs that set its Y-axis title. Each
' test shows a new form and finds controls by name with Find. It then sets one input in code and
' reads the matching chart property. The form is closed in Finally even on failure.
Imports Infragistics.Portable.Components.UI
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsEnergyUseAndCentersTheTitle()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraCategoryChart)(form, "UltraCategoryChart1")
            ' The cast fails unless DataSource is an EnergyUse; its first item is Canada.
            Dim data = DirectCast(chart.DataSource, EnergyUse)
            Assert.Equal("Canada", data(0).Country)
            Assert.Equal(VerticalAlignment.Center, chart.YAxisTitleAlignment)
            ' -90 is the starting angle; the rotation test below moves it to 45.
            Assert.Equal(-90.0, chart.YAxisTitleAngle)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RotationAndFontSizeSliders_SetTheTitle()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraCategoryChart)(form, "UltraCategoryChart1")
            ' Track bar values are set in code, so the form's value-change handling must carry
            ' them to the chart.
            Find(Of UltraTrackBar)(form, "utbRotation").Value = 45
            Find(Of UltraTrackBar)(form, "utbFontSize").Value = 18
            Assert.Equal(45.0, chart.YAxisTitleAngle)
            Assert.Equal(18.0, chart.YAxisTitleFontSize)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MarginSlider_SetsBothMarginsAlike()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraCategoryChart)(form, "UltraCategoryChart1")
            ' A single slider drives both the left and the right margin, so 12 appears on both
            ' sides.
            Find(Of UltraTrackBar)(form, "utbMargin").Value = 12
            Assert.Equal(12.0, chart.YAxisTitleLeftMargin)
            Assert.Equal(12.0, chart.YAxisTitleRightMargin)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AlignmentCombo_SetsTitleAlignment()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' The combo's Value is the enum itself, and the chart receives that same value.
            Find(Of UltraComboEditor)(form, "cboAlignment").Value = VerticalAlignment.Bottom
            Assert.Equal(VerticalAlignment.Bottom, Find(Of UltraCategoryChart)(form, "UltraCategoryChart1").YAxisTitleAlignment)
        Finally
            form.Close()
        End Try
    End Sub

End Class
