' Checks a dashboard of four linear gauges under an explorer bar whose group titles come from
' resources. Labels attaches a temporary FormatLabel handler, renders the gauge to an off-screen
' bitmap so its scale labels are formatted, and returns each label text. Run shows the form, runs
' one test and closes it even on failure.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Sub Run(test As Action(Of SampleForm))
        Dim form As New SampleForm()
        Try
            form.Show()
            test(form)
        Finally
            form.Close()
        End Try
    End Sub

    ' Draws the gauge and collects the labels its FormatLabel handlers leave.
    Private Shared Function Labels(gauge As UltraLinearGauge) As List(Of String)
        Dim found As New List(Of String)
        ' collect is added after the form's own handlers, so it reads each label after they have
        ' changed it.
        Dim collect As EventHandler(Of FormatLinearGraphLabelEventArgs) = Sub(s, e) found.Add(e.Label)
        AddHandler gauge.FormatLabel, collect
        ' Math.Max keeps the bitmap at least 1×1, because a zero width or height makes the Bitmap
        ' constructor throw.
        Using bitmap As New System.Drawing.Bitmap(Math.Max(1, gauge.Width), Math.Max(1, gauge.Height))
            gauge.DrawToBitmap(bitmap, New System.Drawing.Rectangle(0, 0, bitmap.Width, bitmap.Height))
        End Using
        ' Removing the handler keeps later drawing from adding to this list.
        RemoveHandler gauge.FormatLabel, collect
        Return found
    End Function

    <Fact>
    Public Sub Load_TitlesTheGroups_FromTheSampleResources()
        Run(Sub(form)
                Dim bar = Find(Of UltraExplorerBar)(form, "ultraExplorerBar1")
                Assert.Equal(New String() {"Revenue", "Profit", "Orders", "New Customers"}, bar.Groups.Cast(Of UltraExplorerBarGroup)().Select(Function(g) g.Text).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub Load_SetsEachGaugesNeedleValueAndThreeBandsAcrossItsScale()
        Run(Sub(form)
                ' Each pair is a gauge's needle value and maximum. Gauge 3, for example, expects
                ' 350 out of 10000.
                Dim expected = {New Double() {6000, 10000}, New Double() {5000, 10000}, New Double() {350, 10000}, New Double() {50, 100}}
                Dim shapes = {LinearGraphNeedleShape.Rectangle, LinearGraphNeedleShape.Needle, LinearGraphNeedleShape.Trapezoid, LinearGraphNeedleShape.Custom}
                ' The gauges are named 1 to 4, and the arrays are zero-based, hence i - 1.
                For i = 1 To 4
                    Dim gauge = Find(Of UltraLinearGauge)(form, "ultraLinearGauge" & i)
                    Assert.Equal(expected(i - 1)(0), gauge.Value)
                    Assert.Equal(expected(i - 1)(1), gauge.MaximumValue)
                    Assert.Equal(shapes(i - 1), gauge.NeedleShape)
                    Assert.Equal(3, gauge.Ranges.Count)
                    ' Together these four checks require the three ranges to tile the scale from
                    ' minimum to maximum with no gap or overlap.
                    Assert.Equal(gauge.MinimumValue, gauge.Ranges(0).StartValue)
                    Assert.Equal(gauge.Ranges(0).EndValue, gauge.Ranges(1).StartValue)
                    Assert.Equal(gauge.Ranges(1).EndValue, gauge.Ranges(2).StartValue)
                    Assert.Equal(gauge.MaximumValue, gauge.Ranges(2).EndValue)
                Next
                ' The outer point extent is checked only on gauge 4, the one with the Custom
                ' needle shape.
                Assert.Equal(0.9, Find(Of UltraLinearGauge)(form, "ultraLinearGauge4").NeedleOuterPointExtent)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheFirstThreeGauges_LabelTheirScaleInK()
        Run(Sub(form)
                Dim labels1 = Labels(Find(Of UltraLinearGauge)(form, "ultraLinearGauge1"))
                Assert.Contains("5000K", labels1)
                ' Every label of gauge 1 must end in K, as in "5000K".
                Assert.All(labels1, Sub(l) Assert.EndsWith("K", l))
                ' Gauge 3 is checked only for a "0K" label.
                Assert.Contains("0K", Labels(Find(Of UltraLinearGauge)(form, "ultraLinearGauge3")))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheNewCustomersGauge_LabelsItsScaleInPercent()
        Run(Sub(form)
                Dim labels4 = Labels(Find(Of UltraLinearGauge)(form, "ultraLinearGauge4"))
                Assert.Contains("50%", labels4)
                ' Every label of gauge 4 must end in %, as in "50%".
                Assert.All(labels4, Sub(l) Assert.EndsWith("%", l))
            End Sub)
    End Sub

End Class
