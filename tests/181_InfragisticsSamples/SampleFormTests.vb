' Tests of the crosshair chart sample: each test shows a SampleForm, finds controls by name
' anywhere in its control tree, and checks that the combo and check editors feed the category
' chart's crosshair settings. Find fails through Single when a name matches no control or more
' than one.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsSixCountries_AndThePanelShowsTheChartsCrosshairSettings()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraCategoryChart)(form, "ultraCategoryChart1")
            ' Declared As Object so that Count, the indexer and Country are bound late, at run
            ' time; the source is expected to hold six items with Canada first.
            Dim data As Object = chart.DataSource
            Assert.Equal(6, data.Count)
            Assert.Equal("Canada", data(0).Country)
            Assert.Equal(CrosshairsDisplayMode.Horizontal, Find(Of UltraComboEditor)(form, "cboCrosshair").Value)
            Assert.True(Find(Of UltraCheckEditor)(form, "chkSnapCrosshair").Checked)
            Assert.True(Find(Of UltraCheckEditor)(form, "chkCrosshairAnnotation").Checked)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CrosshairCombo_SetsTheChartsDisplayMode()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' Setting the combo's Value alone is enough to change the chart's mode.
            Find(Of UltraComboEditor)(form, "cboCrosshair").Value = CrosshairsDisplayMode.Both
            Assert.Equal(CrosshairsDisplayMode.Both, Find(Of UltraCategoryChart)(form, "ultraCategoryChart1").CrosshairsDisplayMode)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SnapAndAnnotationChecks_TurnTheirOwnChartSettingOff()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraCategoryChart)(form, "ultraCategoryChart1")
            ' Each check box changes only its own setting: turning snapping off leaves the
            ' annotation on until its own box is cleared.
            Find(Of UltraCheckEditor)(form, "chkSnapCrosshair").Checked = False
            Assert.False(chart.CrosshairsSnapToData)
            Assert.True(chart.CrosshairsAnnotationEnabled)
            Find(Of UltraCheckEditor)(form, "chkCrosshairAnnotation").Checked = False
            Assert.False(chart.CrosshairsAnnotationEnabled)
        Finally
            form.Close()
        End Try
    End Sub

End Class
