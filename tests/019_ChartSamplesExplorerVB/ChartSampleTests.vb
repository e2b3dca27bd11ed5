' Shows each chart sample form, drives its editors as a user would, and checks the Infragistics
' chart objects that the form's handlers change. Every test creates its form with Show, which also
' pumps messages so the form's Load runs. It works inside Try and closes and disposes the form in
' Finally, so a failing assertion still frees the window. Controls are looked up by designer name
' with Find, which searches nested containers and throws unless exactly one control has that name,
' so renaming a control breaks these tests.
Imports ChartSamplesExplorerVB.Annotations
Imports ChartSamplesExplorerVB.Axis
Imports ChartSamplesExplorerVB.Composite
Imports ChartSamplesExplorerVB.Gallery.Area
Imports ChartSamplesExplorerVB.Gallery.LineSpline
Imports ChartSamplesExplorerVB.Gallery.Statistical
Imports ChartSamplesExplorerVB.Gallery.ThreeDCharts
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class ChartSampleTests

    ''' <summary>Each sample binds its charts to its table of the chart data when it loads.</summary>
    <Theory>
    <InlineData(GetType(Area), "LineAreaData", 1)>
    <InlineData(GetType(LineScatterHybrid), "LineAreaData", 1)>
    <InlineData(GetType(Spline3D), "3DLineAreaData", 1)>
    <InlineData(GetType(Radar), "RadarData", 1)>
    <InlineData(GetType(LineChartStyles), "3LinesDataAdapter", 1)>
    <InlineData(GetType(BarColumn3D), "BarColumnData", 2)>
    <InlineData(GetType(CylinderBarColumn3D), "BarColumnData", 2)>
    <InlineData(GetType(StackedBarColumn3D), "BarColumnData", 2)>
    <InlineData(GetType(StackedCylinderBarColumn3D), "BarColumnData", 2)>
    <InlineData(GetType(AxisLabelLayout), "BarColumnData", 4)>
    <InlineData(GetType(SimpleAnnotations), "BubbleScatterData", 1)>
    Public Sub Load_BindsTheChartsToTheSampleData(ByVal sampleType As Type, ByVal table As String, ByVal charts As Integer)
        ' Activator.CreateInstance needs a public parameterless constructor on each listed sample
        ' type, and the cast to Form fails for any type that is not a form.
        Dim sample As Form = Show(DirectCast(Activator.CreateInstance(sampleType), Form))
        Try
            ' AllControls walks the control tree depth first, so charts inside panels, tabs or
            ' group boxes are counted too; the count must match the charts argument exactly, for
            ' example 4 for AxisLabelLayout.
            Dim bound = AllControls(sample).OfType(Of UltraChart)().ToList()
            Assert.Equal(charts, bound.Count)
            For Each chart In bound
                ' DirectCast throws InvalidCastException if a chart's DataSource is anything other
                ' than a DataTable, which fails the test before the table name is compared.
                Dim data = DirectCast(chart.Data.DataSource, DataTable)
                Assert.Equal(table, data.TableName)
                Assert.NotEmpty(data.Rows)
                ' A chart with bound data but no background image still fails here.
                Assert.NotNull(chart.BackgroundImage)
            Next
        Finally
            Close(sample)
        End Try
    End Sub

    <Fact>
    Public Sub Resize_KeepsTheChartSquareAndCentredBelowTheDescription()
        Dim sample = Show(New Area())
        Try
            ' Size is the outer size, and the assertions below use that outer height of 600; 801
            ' is odd, so 801 / 2 in the expected Left is 400.5.
            sample.Size = New Size(801, 600)
            Dim chart = Find(Of UltraChart)(sample, "ultraChart1")
            Dim box = Find(Of Control)(sample, "ultraExpandableGroupBox1")
            ' Worked example: if the box ends at 90, the chart's Top is 100, its Height is 600 -
            ' 110 = 490, its Width is also 490, and its Left is CInt(400.5 - 245) = CInt(155.5) =
            ' 156, because CInt rounds a half to the even neighbour.
            Assert.Equal(box.Bottom + 10, chart.Top)
            Assert.Equal(600 - (chart.Top + 10), chart.Height)
            Assert.Equal(chart.Height, chart.Width)
            Assert.Equal(CInt(801 / 2 - chart.Width / 2), chart.Left)
        Finally
            Close(sample)
        End Try
    End Sub

    <Fact>
    Public Sub Resize_PlacesTheTwoChartsSideBySide()
        Dim sample = Show(New BarColumn3D())
        Try
            ' Only the client width changes. Each chart is expected to take half of 800, less 10
            ' pixels on each side: 400 - 20 = 380 wide and, being square, 380 high. The second
            ' chart then starts at 400 + 10 = 410.
            sample.ClientSize = New Size(800, sample.ClientSize.Height)
            Dim first = Find(Of UltraChart)(sample, "ultraChart1")
            Dim second = Find(Of UltraChart)(sample, "ultraChart2")
            Assert.Equal(380, first.Width)
            Assert.Equal(380, first.Height)
            Assert.Equal(10, first.Left)
            Assert.Equal(410, second.Left)
        Finally
            Close(sample)
        End Try
    End Sub

    <Fact>
    Public Sub LineChartStyles_EditorsChangeTheirSeries()
        Dim sample = Show(New LineChartStyles())
        Try
            ' LineAppearances is read once and indexed afterwards: index 0 is edited by the Monday
            ' editors, 1 by Tuesday and 2 by Wednesday.
            Dim lines = Find(Of UltraChart)(sample, "ultraChart1").LineChart.LineAppearances
            ' Load shows each series' current settings.
            Assert.Equal(lines(2).Thickness, CInt(Find(Of UltraNumericEditor)(sample, "numThicknessWednesday").Value))

            ' Each combo is set through SelectedItem with an enum member's name as a string, and
            ' the asserts expect the matching LineDrawStyle, LineCapStyle and SymbolIcon values. A
            ' name missing from a combo's items would leave its selection unchanged, and the
            ' matching assert would fail.
            Find(Of ComboBox)(sample, "cmbDrawStyleMonday").SelectedItem = "Dot"
            Find(Of ComboBox)(sample, "cmbStartStyleMonday").SelectedItem = "RoundAnchor"
            Find(Of ComboBox)(sample, "cmbEndStyleMonday").SelectedItem = "ArrowAnchor"
            Find(Of ComboBox)(sample, "cmbMidPointAnchorsMonday").SelectedItem = "True"
            Find(Of ComboBox)(sample, "cmbSymbolIconMonday").SelectedItem = "Diamond"
            ' The thickness editor's Value of 7 is expected to reach the series' Thickness
            ' unchanged.
            Find(Of UltraNumericEditor)(sample, "numThicknessMonday").Value = 7
            Assert.Equal(LineDrawStyle.Dot, lines(0).LineStyle.DrawStyle)
            Assert.Equal(LineCapStyle.RoundAnchor, lines(0).LineStyle.StartStyle)
            Assert.Equal(LineCapStyle.ArrowAnchor, lines(0).LineStyle.EndStyle)
            Assert.True(lines(0).LineStyle.MidPointAnchors)
            Assert.Equal(SymbolIcon.Diamond, lines(0).IconAppearance.Icon)
            Assert.Equal(7, lines(0).Thickness)

            ' The Tuesday and Wednesday tabs edit the second and the third series.
            Find(Of ComboBox)(sample, "cmbDrawStyleTuesday").SelectedItem = "Dash"
            Find(Of ComboBox)(sample, "cmbDrawStyleWednesday").SelectedItem = "DashDot"
            Assert.Equal(LineDrawStyle.Dash, lines(1).LineStyle.DrawStyle)
            Assert.Equal(LineDrawStyle.DashDot, lines(2).LineStyle.DrawStyle)
            ' Monday keeps the Dot style set earlier, which shows that the Tuesday and Wednesday
            ' editors change only their own series.
            Assert.Equal(LineDrawStyle.Dot, lines(0).LineStyle.DrawStyle)
        Finally
            Close(sample)
        End Try
    End Sub

    <Fact>
    Public Sub AxisLabelLayout_EachTabEditsItsChart()
        Dim sample = Show(New AxisLabelLayout())
        Try
            Dim chart1 = Find(Of UltraChart)(sample, "ultraChart1")
            Dim chart2 = Find(Of UltraChart)(sample, "ultraChart2")
            ' Load adds the seven custom layout behaviors to every labelled axis, font scaling first and clipping last.
            Dim behaviors = chart1.Axis.X.Labels.Layout.BehaviorCollection
            ' Only the first and last of the seven behaviors are checked by type, so the five in
            ' between may be in any order.
            Assert.Equal(7, behaviors.Count)
            Assert.IsType(Of FontScalingAxisLabelLayoutBehavior)(behaviors(0))
            Assert.IsType(Of ClipTextAxisLabelLayoutBehavior)(behaviors(6))

            Dim xBehavior = Find(Of UltraComboEditor)(sample, "chart1_axisXLabelsLayoutBehavior")
            ' FindString locates the item by its text, and setting SelectedIndex to that index
            ' changes the selection as a user's pick would.
            xBehavior.SelectedIndex = xBehavior.FindString("UseCollection")
            ' A TrackBar's Value must lie between its Minimum and Maximum, otherwise setting it
            ' throws ArgumentOutOfRangeException, so 55 assumes the bar's range includes it.
            Find(Of TrackBar)(sample, "chart1_axisYExtent").Value = 55
            Assert.Equal(AxisLabelLayoutBehaviors.UseCollection, chart1.Axis.X.Labels.Layout.Behavior)
            Assert.Equal(55, chart1.Axis.Y.Extent)

            ' The fourth tab's editors write to ultraChart2.
            Dim chart1Extent = chart1.Axis.X.Extent
            ' ultraChart1's X extent was captured before this trackbar moves, so the check that
            ' follows can show that chart1 was left alone.
            Find(Of TrackBar)(sample, "chart4_axisXExtent").Value = 70
            Assert.Equal(70, chart2.Axis.X.Extent)
            Assert.Equal(chart1Extent, chart1.Axis.X.Extent)
        Finally
            Close(sample)
        End Try
    End Sub

    <Fact>
    Public Sub CompositeChartLayers_AnEditorMovesItsLayerToTheChosenArea()
        Dim sample = Show(New CompositeChartLayers())
        Try
            ' The asserts below use Assert.Same, so the layers must hold the very series, area and
            ' axis objects of the composite chart, not copies.
            Dim composite = Find(Of UltraChart)(sample, "ultraChart1").CompositeChart
            ' Load places the four layers in the top area, each with one of the chart's series.
            Assert.Equal(4, composite.ChartLayers.Count)
            Assert.All(composite.ChartLayers, Sub(layer) Assert.Equal("topArea", layer.ChartArea.Key))
            ' Layer 1's first series is the same object as the chart's series 1, which ties the
            ' layer index to the series index.
            Assert.Same(composite.Series(1), composite.ChartLayers(1).Series(0))

            ' Choosing index 1 of lineLayerEditor is expected to move layer 1 into bottomArea and
            ' to give it that area's own axisX and axisY. Layer 0 is then checked to show that
            ' only the edited layer moved.
            Find(Of UltraComboEditor)(sample, "lineLayerEditor").SelectedIndex = 1
            Dim line = composite.ChartLayers(1)
            Dim bottom = composite.ChartAreas.FromKey("bottomArea")
            Assert.Same(bottom, line.ChartArea)
            Assert.Same(bottom.Axes.FromKey("axisX"), line.AxisX)
            Assert.Same(bottom.Axes.FromKey("axisY"), line.AxisY)
            Assert.Equal("topArea", composite.ChartLayers(0).ChartArea.Key)
        Finally
            Close(sample)
        End Try
    End Sub

    <Fact>
    Public Sub CompositeLegend_EditorsSetItsLayersPlaceAndColors()
        Dim sample = Show(New ChartSamplesExplorerVB.Composite.CompositeLegend())
        Try
            Dim composite = Find(Of UltraChart)(sample, "ultraChart1").CompositeChart
            Dim legend = composite.Legends(0)
            ' The legend starts with three layers in the order column, line, scatter. Assert.Equal
            ' compares arrays element by element, so the order matters.
            Assert.Equal(New String() {"columnLayer", "lineLayer", "scatterLayer"}, legend.ChartLayers.Select(Function(l) l.Key).ToArray())

            ' Unchecking includeLineLayer removes just that layer and keeps the other two in their
            ' order.
            Find(Of CheckBox)(sample, "includeLineLayer").Checked = False
            Assert.Equal(New String() {"columnLayer", "scatterLayer"}, legend.ChartLayers.Select(Function(l) l.Key).ToArray())

            Find(Of UltraComboEditor)(sample, "legendPositionEditor").Text = "Left"
            ' With the legend on the left, the chart area begins where the legend ends: its X of
            ' 30 is the legend's 0 + 30, and its width of 70 fills the rest of 100. The legend
            ' itself is 20 tall, starting at 5.
            Assert.Equal(New Rectangle(0, 5, 30, 20), legend.Bounds)
            Assert.Equal(New Rectangle(30, 0, 70, 100), composite.ChartAreas(0).Bounds)

            ' Each picker writes a single property: the fill picker sets the legend's PE.Fill and
            ' the border picker sets Border.Color.
            Find(Of UltraColorPicker)(sample, "legendFillColorEditor").Color = Color.Khaki
            Find(Of UltraColorPicker)(sample, "legendBorderColorEditor").Color = Color.Maroon
            Assert.Equal(Color.Khaki, legend.PE.Fill)
            Assert.Equal(Color.Maroon, legend.Border.Color)
        Finally
            Close(sample)
        End Try
    End Sub

    <Fact>
    Public Sub DataSeriesVisibility_ACheckBoxShowsOrHidesItsSeries()
        Dim sample = Show(New DataSeriesVisibility())
        Try
            Dim series = Find(Of UltraChart)(sample, "ultraChart1").CompositeChart.Series
            Find(Of CheckBox)(sample, "chkSeriesB").Checked = False
            ' The cast to SeriesBase is what reads Visible; DirectCast throws InvalidCastException
            ' for a series that does not derive from it.
            Assert.False(DirectCast(series(1), Infragistics.UltraChart.Data.Series.SeriesBase).Visible)
            ' Series 0 is tied to another check box and stays visible.
            Assert.True(DirectCast(series(0), Infragistics.UltraChart.Data.Series.SeriesBase).Visible)
            Find(Of CheckBox)(sample, "chkSeriesB").Checked = True
            ' Checking the box again restores visibility, so the handler follows the box's state
            ' in both directions.
            Assert.True(DirectCast(series(1), Infragistics.UltraChart.Data.Series.SeriesBase).Visible)
        Finally
            Close(sample)
        End Try
    End Sub

    <Fact>
    Public Sub SimpleAnnotations_ACheckBoxShowsOrHidesItsAnnotation()
        Dim sample = Show(New SimpleAnnotations())
        Try
            Dim annotations = Find(Of UltraChart)(sample, "ultraChart1").Annotations
            ' Load shows each annotation's visibility in its check box.
            Assert.True(Find(Of CheckBox)(sample, "checkBox2").Checked)
            ' checkBox2 belongs to the fourth annotation (the box).
            Find(Of CheckBox)(sample, "checkBox2").Checked = False
            ' Index 0 staying visible shows that the check box hid only its own annotation.
            Assert.False(annotations(3).Visible)
            ' The type check catches a change in annotation order, which would make index 3 point
            ' at a different annotation.
            Assert.IsType(Of BoxAnnotation)(annotations(3))
            Assert.True(annotations(0).Visible)
        Finally
            Close(sample)
        End Try
    End Sub

End Class
