' Opens the doughnut chart sample and checks its single ring, bound to spending data. It checks
' the hidden SliceBox added for each data item and that a slice click shows or hides that item's
' box. The click is simulated by invoking the chart's protected OnSliceClick with hand-built event
' args.
Imports System.Reflection
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Xunit

Public Class SamplesFormTests

    ''' <summary>
    ''' The chart is inside the client area of the center panel.
    ''' </summary>
    Private Shared Function Chart(form As Form) As UltraDoughnutChart
        Dim center = DirectCast(form.Controls.Find("PanelCenter", True).Single(), UltraPanel)
        Return center.ClientArea.Controls.OfType(Of UltraDoughnutChart)().Single()
    End Function

    <Fact>
    Public Sub Load_BindsRingToSpending_AndAddsOneHiddenBoxPerSlice()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim ring = Chart(form).Series.Single()
            Dim data = DirectCast(ring.DataSource, FinancialDataCollection)
            Assert.Equal("Spending", ring.ValueMemberPath)
            Dim flow = form.Controls.Find("flowLSelected", True).Single()
            ' There is one SliceBox per data item, named after the item's Label and hidden until
            ' its slice is clicked.
            Dim boxes = flow.Controls.OfType(Of SliceBox)().ToList()
            Assert.Equal(data.Count, boxes.Count)
            Assert.All(boxes, Sub(b) Assert.False(b.Visible))
            Assert.Equal(data(0).Label, boxes(0).Name)
            Assert.Equal("Selected Slices", form.Controls.Find("uGBSelectedSlices", True).Single().Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SliceClick_ExplodesSliceAndShowsItsBox_SecondClickHidesIt()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim c = Chart(form)
            Dim ring = c.Series.Single()
            Dim point = DirectCast(ring.DataSource, FinancialDataCollection)(1)
            Dim click = GetType(UltraDoughnutChart).GetMethod("OnSliceClick", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' The last argument is the slice's exploded state before the click. With False, the
            ' handler explodes slice 1 and sets IsExploded on these args.
            Dim args As New DoughnutSliceClickEventArgs(ring, 1, point, False)
            click.Invoke(c, New Object() {args})
            Assert.True(args.IsExploded)
            ' The box is found by the point's Label, the name it was given at load.
            Dim box = form.Controls.Find("flowLSelected", True).Single().Controls(point.Label)
            Assert.True(box.Visible)
            Assert.Contains("Budget: ", box.Controls.Find("uLabBudget", True).Single().Text)

            ' A click on the already-exploded slice hides its box again.
            click.Invoke(c, New Object() {New DoughnutSliceClickEventArgs(ring, 1, point, True)})
            Assert.False(box.Visible)
        Finally
            form.Close()
        End Try
    End Sub

End Class
