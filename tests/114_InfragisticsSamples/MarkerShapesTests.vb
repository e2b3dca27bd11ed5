' Checks that the marker-type combo offers 13 entries and that checking two shapes passes both to
' the chart's MarkerTypes, in the order they were checked. Check states are set on the value-list
' items directly, so the chart changes only through the form's reaction to those state changes.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class MarkerShapesTests

    <Fact>
    Public Sub CheckingTwoShapes_GivesTheChartBothMarkers()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim combo = DirectCast(form.Controls.Find("cboMarkerType", True).Single(), UltraComboEditor)
            Dim chart = DirectCast(form.Controls.Find("UltraCategoryChart1", True).Single(), UltraCategoryChart)
            Assert.Equal(13, combo.ValueList.ValueListItems.Count)
            combo.ValueList.FindByDataValue(MarkerType.Triangle).CheckState = CheckState.Checked
            combo.ValueList.FindByDataValue(MarkerType.Square).CheckState = CheckState.Checked
            Assert.Equal(New MarkerType() {MarkerType.Triangle, MarkerType.Square}, chart.MarkerTypes.ToArray())
        Finally
            form.Close()
        End Try
    End Sub

End Class
