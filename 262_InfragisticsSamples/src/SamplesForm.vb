' Loads a visual theme, sets up the form's caption and sample-info panel, then builds a zoomable
' bubble chart and places it in the center panel. The chart has ten randomly filled series that
' share one numeric X axis and one logarithmic Y axis. Both axes use one label formatter that
' picks precision and a K/M/B/T suffix by magnitude. The chart is kept in a field so the
' reset-zoom and save buttons can act on it. Saving writes the chart in the format chosen in the
' image-type combo and then opens the file.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports Infragistics.Win
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.AppStyling
Imports Infragistics.Extension.Models
Imports Infragistics.Extension

Public Class SamplesForm

    Private Sub Form1Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When no theme stream is returned, StyleManager.Load is skipped and the default styling
        ' stays.
        Using stream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If stream IsNot Nothing Then StyleManager.Load(stream)
        End Using
        ' This must run before any save click, because it fills the image-format combo and selects
        ' an entry that btnSave_Click reads.
        InitializeForm()
        DataChart = CreateChart()
        PanelCenter.ClientArea.Controls.Add(DataChart)
        ' The handlers are attached only after DataChart is assigned, so a click never reaches an
        ' empty field.
        AddHandler btnResetZoom.Click, AddressOf btnResetZoom_Click
        AddHandler btnSave.Click, AddressOf btnSave_Click
    End Sub

    Private DataChart As UltraDataChart

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim selectedFormat As ImageFormat = cboImageType.SelectedItem.DataValue
        ' The lower-cased format name becomes both the default extension and the filter, e.g. Png
        ' gives "png" and "Image Files (*.png)|*.png".
        Dim extension As String = selectedFormat.ToString().ToLower()
        Using dialog = New SaveFileDialog() With { _
            .AddExtension = True, _
            .DefaultExt = extension, _
            .Filter = (String.Format("Image Files (*.{0})|*.{0}", extension)) _
        }
            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(dialog.FileName) Then
                DataChart.SaveTo(dialog.FileName, selectedFormat)
                ' Opens the saved image with the program the system associates with its extension.
                System.Diagnostics.Process.Start(dialog.FileName)
            End If
        End Using
    End Sub

    Private Sub btnResetZoom_Click(ByVal sender As Object, ByVal e As EventArgs)
        DataChart.ResetZoom()
    End Sub

    Private Shared Function OnNumericAxisFormatLabel(ByVal info As AxisLabelInfo) As String
        Dim label As String
        ' Cases are tested in order and the first match wins, so negative values fall into the
        ' first case. In the custom formats, each comma just before the decimal point divides by
        ' 1000: 2500 gives "2.5 K" and 1500000 gives "1.5 M".
        Select Case info.Value
            Case < 0.01
                label = String.Format("{0:0.00#}", info.Value)
            Case < 0.1
                label = String.Format("{0:0.0#}", info.Value)
            Case < 1
                label = String.Format("{0:0.0}", info.Value)
            Case < 1000
                label = String.Format("{0:0.#}", info.Value)
            Case < 1000000
                label = String.Format("{0:#,0,.#} K", info.Value)
            Case < 1000000000L
                label = String.Format("{0:#,0,,.#} M", info.Value)
            Case < 1000000000000L
                label = String.Format("{0:#,0,,,.#} B", info.Value)
            Case < 1000000000000000L
                label = String.Format("{0:#,0,,,,.#} T", info.Value)
            Case Else
                label = info.Value.ToString()
        End Select
        Return label
    End Function


    Public Function CreateChart() As UltraDataChart
        Dim chart As UltraDataChart = New UltraDataChart()
        chart.Width = 400
        chart.Height = 200
        chart.Dock = DockStyle.Fill
        chart.BackColor = Color.White
        chart.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        Dim xAxis As New NumericXAxis() With {.LabelExtent = 30}
        AddHandler xAxis.FormatLabel, AddressOf OnNumericAxisFormatLabel

        ' A logarithmic Y axis lets bubbles whose Y values differ by orders of magnitude share one
        ' plot.
        Dim yAxis As New NumericYAxis() With {.IsLogarithmic = True}
        AddHandler yAxis.FormatLabel, AddressOf OnNumericAxisFormatLabel

        ' Each of the ten series gets its own random data source but uses the same two axes, so
        ' all bubbles are plotted on one scale.
        For i As Integer = 0 To 9
            Dim series1 As New BubbleSeries()

            series1.DataSource = New BubbleDataRandomSample()
            series1.XMemberPath = "X"
            series1.YMemberPath = "Y"
            series1.RadiusMemberPath = "Radius"
            series1.XAxis = xAxis
            series1.YAxis = yAxis
            series1.MarkerType = MarkerType.Circle
            series1.IsHighlightingEnabled = True

            chart.Series.Add(series1)
        Next

        ' The axes must also be added to the chart itself; assigning them to the series alone does
        ' not put them in the chart's Axes collection.
        chart.Axes.Add(xAxis)
        chart.Axes.Add(yAxis)

        Return chart
    End Function


    Public Sub InitializeForm()

        'These statement(s) set the form's caption using the Sample Title, and
        'also loads the cached SplitterBar images for the control's skin manager
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.CodeViewer

        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath

        Dim lst As ValueList = New ValueList()
        ' Png is listed first, so selecting index 0 makes PNG the default save format.
        For Each item As ImageFormat In New ImageFormat() {ImageFormat.Png, ImageFormat.Jpeg, ImageFormat.Bmp, ImageFormat.Gif}
            lst.ValueListItems.Add(item)
        Next
        cboImageType.ValueList = lst
        cboImageType.SelectedIndex = 0
    End Sub

End Class
