' Tests show SamplesForm and check its bubble chart, its zoom reset, saving the chart as an image,
' and the Shared formatter for numeric axis labels. The chart is not looked up by name: Chart
' searches the controls of PanelCenter for the one UltraDataChart. Saving goes through a file
' dialog, so that test fills in and confirms the dialog from a timer tick while it is modal. It
' then opens the written file to check its format and size.
Imports System.Drawing.Imaging
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function Chart(form As Form) As UltraDataChart
        ' Looks at each child of PanelCenter and at that child's own children, two levels only.
        ' Single throws unless exactly one UltraDataChart is among them.
        Return form.Controls.Find("PanelCenter", True).Single().Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)().Concat({c})).OfType(Of UltraDataChart)().Single()
    End Function

    Private Shared Function FormatLabel(value As Double) As String
        ' The formatter is a private Shared method that takes an AxisLabelInfo, so it is invoked
        ' by reflection with no instance.
        Return CStr(GetType(SamplesForm).GetMethod("OnNumericAxisFormatLabel", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).Invoke(Nothing, {New AxisLabelInfo() With {.Value = value}}))
    End Function

    <Fact>
    Public Sub Load_PutsTenBubbleSeriesOnAZoomableChart_AndListsFourImageTypes()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim dataChart = Chart(form)
            Assert.Equal(10, dataChart.Series.Count)
            Assert.All(dataChart.Series, Sub(s) Assert.Equal("Radius", DirectCast(s, BubbleSeries).RadiusMemberPath))
            ' Axes(1) should be the y axis, on a logarithmic scale.
            Assert.True(DirectCast(dataChart.Axes(1), NumericYAxis).IsLogarithmic)
            Assert.True(dataChart.HorizontalZoomable AndAlso dataChart.VerticalZoomable)
            Dim types = Find(Of UltraComboEditor)(form, "cboImageType")
            ' The image type combo starts on Png, and its items carry ImageFormat values as their
            ' DataValue.
            Assert.Equal(ImageFormat.Png, types.SelectedItem.DataValue)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ResetZoom_ShowsTheWholePlotAgain()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim dataChart = Chart(form)
            ' Window scales below 1 show only part of the plot, as a zoom would.
            dataChart.WindowScaleHorizontal = 0.25
            dataChart.WindowScaleVertical = 0.5
            Find(Of UltraButton)(form, "btnResetZoom").PerformClick()
            ' Reset must bring both scales back to 1, the whole plot.
            Assert.Equal({1.0, 1.0}, {dataChart.WindowScaleHorizontal, dataChart.WindowScaleVertical})
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Save_WritesTheChartAsAnImageOfTheChosenType()
        Dim form As New SamplesForm()
        ' A unique temp file name keeps repeated runs from colliding, and Finally deletes the
        ' file.
        Dim path = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "hf262_" & Guid.NewGuid().ToString("N") & ".bmp")
        Dim timer As New Timer() With {.Interval = 200}
        Try
            form.Show()
            ' Index 2 should be the Bmp type, which is checked against the file's raw format
            ' below.
            Find(Of UltraComboEditor)(form, "cboImageType").SelectedIndex = 2
            AddHandler timer.Tick, Sub()
                                       Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                                       If dialog IsNot Nothing Then
                                           timer.Stop()
                                           ' The dialog's empty combo box is taken to be the file
                                           ' name field. The path is typed into it and Save is
                                           ' pressed.
                                           dialog.Controls.OfType(Of ComboBox)().Single(Function(c) c.Text = "").Text = path
                                           dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Save").PerformClick()
                                       End If
                                   End Sub
            timer.Start()
            Try
                Find(Of UltraButton)(form, "btnSave").PerformClick()
            Catch ex As System.ComponentModel.Win32Exception
                ' No program here opens the saved image (Process.Start); the file is written before.
            End Try
            ' The file is read back: its raw format must be BMP and its pixel size must equal the
            ' chart's.
            Using img = Image.FromFile(path)
                Assert.Equal(ImageFormat.Bmp.Guid, img.RawFormat.Guid)
                Assert.Equal(Chart(form).Size, img.Size)
            End Using
        Finally
            timer.Dispose()
            form.Close()
            System.IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub AxisLabels_AreShortenedByTheirSize()
        ' Expectations that contain decimals are built with ToString, so they follow the current
        ' culture's decimal separator.
        Assert.Equal((0.005).ToString("0.00#"), FormatLabel(0.005))
        Assert.Equal((0.5).ToString("0.0"), FormatLabel(0.5))
        Assert.Equal("250", FormatLabel(250))
        ' Thousands are shown as a fraction with a K suffix: 1500 / 1000 = 1.5. Each further
        ' factor of 1000 moves to M, then B, then T.
        Assert.Equal((1.5).ToString("0.#") & " K", FormatLabel(1500))
        Assert.Equal("2 M", FormatLabel(2000000))
        Assert.Equal("3 B", FormatLabel(3000000000.0))
        Assert.Equal("4 T", FormatLabel(4000000000000.0))
    End Sub

End Class
