' Tests the geographic map sample: a shape series over Bing Maps imagery, read from a world
' shapefile, and a custom tooltip built for each record. Each test creates and shows its own form
' and closes it in a Finally block. The map control is found by name anywhere in the form, and the
' series and tooltip are reached through the form's public members.
Imports System.ComponentModel
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Searches all nested controls and throws unless exactly one has the map's name.
    ''' </summary>
    Private Shared Function Map(form As Form) As UltraGeographicMap
        Return DirectCast(form.Controls.Find("UltraGeographicMap1", True).Single(), UltraGeographicMap)
    End Function

    <Fact>
    Public Sub Load_AddsTheShapeSeriesOverBingImagery_ReadingTheWorldShapefile()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            ' The map holds exactly one series, and it is the shape series the form exposes.
            Dim series = DirectCast(Map(form).Series.Single(), GeographicShapeSeries)
            Assert.Same(form.ShapeSeries, series)
            Dim imagery = DirectCast(Map(form).BackgroundContent, BingMapsMapImagery)
            Assert.Equal(BingMapsImageryStyle.AerialWithLabels, imagery.ImageryStyle)
            ' The import completed, so the series is bound to the converter's records.
            Dim converter = DirectCast(series.DataSource, ShapefileConverter)
            Assert.EndsWith("world_countries.shp", converter.ShapefileSource.LocalPath)
            Assert.EndsWith("world_countries.dbf", converter.DatabaseSource.LocalPath)
            Assert.Equal("Points", series.ShapeMemberPath)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Tooltip_ShowsTheCountryAndItsGroupedPopulation_AndNothingWithoutARecord()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' A record is built by hand, so the tooltip can be tested without the shapefile.
            Dim record As New ShapefileRecord()
            record.Fields("CNTRY_NAME") = "Iceland"
            record.Fields("POP_CNTRY") = 1234567
            Dim tip = form.ShapeSeries.GetTooltipContent(record)
            Assert.Same(form.CustomTooltip1, tip)
            Assert.Equal("Iceland", form.CustomTooltip1.CntryName)
            ' The expected text is formatted with the same "#,##0" pattern and culture as the
            ' form, so the group separator matches whatever the culture is.
            Assert.Equal("Population: " & 1234567.ToString("#,##0"), form.CustomTooltip1.Population)

            ' With no record there is nothing to show, so the series returns Nothing.
            Assert.Null(form.ShapeSeries.GetTooltipContent(Nothing))
        Finally
            form.Close()
        End Try
    End Sub

End Class
