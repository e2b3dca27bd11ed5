' Sets up a sample form that styles itself from a theme and fills its caption, description and
' code-viewer paths from resources. On load it builds a chart. The load handler creates one
' NumericDataSample and binds it to a category X axis and to a column series. The series uses a
' fixed 0 to 10 Y axis. Finally it adds a value overlay and two tracking layers to the chart's
' Series collection.
Imports System.IO
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win

Public Class SampleForm

    Private Sub SampleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'create some data

        Dim _numericData As New NumericDataSample

        'XAxis
        Dim xAxis As New CategoryXAxis With {.DataSource = _numericData, .Label = "X"}

        'YAxis - need to do manual range because floating data
        Dim yAxis As New NumericYAxis With {.MinimumValue = 0, .MaximumValue = 10}

        Me.UltraDataChart1.Axes.Add(xAxis)
        Me.UltraDataChart1.Axes.Add(yAxis)

        ' ValueMemberPath "Y" must match NumericDataPoint's property name; the largest Y, 8, stays
        ' under the axis maximum of 10.
        Dim scatterSeries As New ColumnSeries
        With scatterSeries
            .XAxis = xAxis
            .YAxis = yAxis
            .DataSource = _numericData
            .ValueMemberPath = "Y"
        End With

        'overlays
        Dim avgOverlay As New ValueOverlay With {
                .Value = 6,
                .Axis = yAxis
            }
        avgOverlay.Thickness = 5
        avgOverlay.Brush = Brushes.Green
        avgOverlay.IsAxisAnnotationEnabled = True

        'trackingLayers 
        Dim crosshairLayer = New CrosshairLayer() With {
            .IsAxisAnnotationEnabled = True
        }
        Dim valueLine = New FinalValueLayer()


        UltraDataChart1.Series.Add(scatterSeries)
        ' The overlay and tracking layers are added to Series after the columns; the overlay is
        ' tied to yAxis through its Axis setting.
        UltraDataChart1.Series.Add(avgOverlay)
        UltraDataChart1.Series.Add(crosshairLayer)
        UltraDataChart1.Series.Add(valueLine)
    End Sub

    Public Sub New()
        ' The theme loads before InitializeComponent so styling is in place when controls are
        ' created; a null stream skips loading.
        Using theme As Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl")

            ' Check if the stream has any data
            If Not (theme Is Nothing) Then
                Infragistics.Win.AppStyling.StyleManager.Load(theme)
            End If
        End Using

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeForm()
    End Sub

    Public Sub InitializeForm()
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        FormManager.LoadImagesFor(Me, SplitterTop, Nothing, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer

        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub

End Class
