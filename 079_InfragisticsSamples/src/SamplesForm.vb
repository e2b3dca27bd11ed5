' Builds a radial gauge on the form and connects its controls to the gauge's behaviour. On load,
' the form applies an optional style theme and fills in its caption and sample info. It then
' creates the gauge with CreateUltraRadialGauge, which calls CreateRangeBrush for each of three
' ranges, and adds the gauge to the center panel. Only after that are the trackbar and two check
' boxes hooked up. Their handlers change the shared ultraRadialGauge field: the trackbar sets the
' transition duration and the check boxes toggle needle dragging and its constraint.
Imports Infragistics.Extension
Imports Infragistics.Win.AppStyling

Namespace Infragistics.Samples
Partial Public Class SamplesForm
    ''' <summary>
    ''' Set once in SamplesForm_Load and read by the handlers below, so it is Nothing until load
    ''' runs.
    ''' </summary>
    Protected ultraRadialGauge As Infragistics.Win.DataVisualization.UltraRadialGauge

    Private Sub SamplesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The theme stream may be Nothing, in which case the default styling stays; the Using
        ' block disposes the stream after StyleManager has read it.
        Using stream As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If stream IsNot Nothing Then StyleManager.Load(stream)
        End Using

        InitializeForm()

        ultraRadialGauge = CreateUltraRadialGauge()
        Me.PanelCenter.ClientArea.Controls.Add(ultraRadialGauge)

        ' The value 15 is set before the handler is attached, so no event fires here. The gauge
        ' keeps the 1500 ms set in CreateUltraRadialGauge, which equals 15 * 100, so the slider
        ' and gauge start in step.
        utbTransitionDuration.MinValue = 0
        utbTransitionDuration.MaxValue = 20
        utbTransitionDuration.Value = 15
        AddHandler utbTransitionDuration.ValueChanged, AddressOf utbTransitionDuration_ValueChanged

        AddHandler chkAllowNeedleDragging.CheckedChanged, AddressOf chkAllowNeedleDragging_CheckedChanged
        AddHandler chkConstrainNeedle.CheckedChanged, AddressOf chkConstrainNeedle_CheckedChanged
    End Sub

    Private Sub utbTransitionDuration_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim trackbar As Infragistics.Win.UltraWinEditors.UltraTrackBar = CType(sender, Infragistics.Win.UltraWinEditors.UltraTrackBar)
        ' Each trackbar step is 100 ms, so the 0 to 20 range maps to 0 to 2000 ms; for example, 15
        ' gives 1500. The cast assumes the handler is attached only to an UltraTrackBar.
        ultraRadialGauge.TransitionDuration = trackbar.Value * 100
    End Sub
    
    Private Sub chkConstrainNeedle_CheckedChanged(sender As Object, e As EventArgs)
        ' Guards against a change event arriving before the gauge exists.
        If ultraRadialGauge IsNot Nothing Then
            ultraRadialGauge.IsNeedleDraggingConstrained = chkConstrainNeedle.Checked
        End If
    End Sub

    Private Sub chkAllowNeedleDragging_CheckedChanged(sender As Object, e As EventArgs)
        If ultraRadialGauge IsNot Nothing Then
            ultraRadialGauge.IsNeedleDraggingEnabled = chkAllowNeedleDragging.Checked
        End If
    End Sub

    Public Sub InitializeForm()
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
        '' Initialise SampleInfoControl
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub

    Private Function CreateUltraRadialGauge() As Infragistics.Win.DataVisualization.UltraRadialGauge
        Dim radialGauge As New Infragistics.Win.DataVisualization.UltraRadialGauge()
        ' Centers the gauge using its default size at creation, and with Anchor None it stays
        ' centered as the panel resizes. The division yields a Double that VB rounds when
        ' assigning it to the integer position.
        radialGauge.Left = ((Me.PanelCenter.Width - radialGauge.Width) / 2)
        radialGauge.Top = ((Me.PanelCenter.Height - radialGauge.Height) / 2)
        radialGauge.TransitionDuration = 1500
        radialGauge.Anchor = System.Windows.Forms.AnchorStyles.None

        radialGauge.ScaleBrush = Color.Transparent

        radialGauge.MinimumValue = 0
        radialGauge.MaximumValue = 10
        radialGauge.Value = 1

        radialGauge.LabelExtent = 0.65
        radialGauge.TickEndExtent = 0.78
        radialGauge.TickStartExtent = 0.7
        radialGauge.MinorTickStartExtent = 0.78
        radialGauge.MinorTickEndExtent = 0.75

        radialGauge.BackingStrokeThickness = 4
        radialGauge.BackingOutline = New Infragistics.Win.DataVisualization.SolidColorBrush(Color.FromArgb(255, 39, 136, 177))
        radialGauge.NeedleBrush = New Infragistics.Win.DataVisualization.LinearGradientBrush(New System.Nullable(Of Infragistics.Win.DataVisualization.Point)(New Infragistics.Win.DataVisualization.Point(0.5, 0)), New System.Nullable(Of Infragistics.Win.DataVisualization.Point)(New Infragistics.Win.DataVisualization.Point(0.5, 1)), New Color() {Color.FromArgb(255, 62, 62, 62), Color.FromArgb(255, 105, 105, 105)}, New Double() {0, 1})
        radialGauge.NeedleOutline = New Infragistics.Win.DataVisualization.SolidColorBrush(Color.FromArgb(255, 62, 62, 62))
        ' Uses the same two colors as the needle with the offsets reversed, so the pivot's
        ' gradient runs opposite to the needle's.
        radialGauge.NeedlePivotBrush = New Infragistics.Win.DataVisualization.LinearGradientBrush(New System.Nullable(Of Infragistics.Win.DataVisualization.Point)(New Infragistics.Win.DataVisualization.Point(0.5, 0)), New System.Nullable(Of Infragistics.Win.DataVisualization.Point)(New Infragistics.Win.DataVisualization.Point(0.5, 1)), New Color() {Color.FromArgb(255, 62, 62, 62), Color.FromArgb(255, 105, 105, 105)}, New Double() {1, 0})
        ' Reuses the needle's outline brush object instead of building a second one.
        radialGauge.NeedlePivotOutline = radialGauge.NeedleOutline
        radialGauge.IsNeedleDraggingEnabled = True
        radialGauge.IsNeedleDraggingConstrained = False

        ' Setup ranges
        Dim range As New Infragistics.Win.DataVisualization.RadialGaugeRange()
        ' The ranges 0-3, 3-7 and 7-10 are contiguous and cover the whole 0-10 scale. Each range's
        ' OuterStartExtent equals the previous range's OuterEndExtent, so the band narrows without
        ' a step from 0.55 to 0.3.
        range.Brush = CreateRangeBrush(1)
        range.StartValue = 0
        range.EndValue = 3
        range.OuterStartExtent = 0.55
        range.OuterEndExtent = 0.5
        radialGauge.Ranges.Add(range)

        range = New Infragistics.Win.DataVisualization.RadialGaugeRange()
        range.Brush = CreateRangeBrush(2)
        range.StartValue = 3
        range.EndValue = 7
        range.OuterStartExtent = 0.5
        range.OuterEndExtent = 0.4
        radialGauge.Ranges.Add(range)

        range = New Infragistics.Win.DataVisualization.RadialGaugeRange()
        range.Brush = CreateRangeBrush(3)
        range.StartValue = 7
        range.EndValue = 10
        range.OuterStartExtent = 0.4
        range.OuterEndExtent = 0.3
        radialGauge.Ranges.Add(range)

        Return radialGauge
    End Function

    ''' <summary>
    ''' Returns a vertical two-stop gradient for a range number. Values 1 and 2 get their own color
    ''' pairs, and any other value, including 3, falls to Case Else.
    ''' </summary>
    Private Function CreateRangeBrush(ByVal range As Integer) As Infragistics.Win.DataVisualization.LinearGradientBrush
        Dim rangeBrush As New Infragistics.Win.DataVisualization.LinearGradientBrush
        rangeBrush.EndPoint = New Infragistics.Win.DataVisualization.Point(0.5, 1)
        rangeBrush.StartPoint = New Infragistics.Win.DataVisualization.Point(0.5, 0)


        Dim startColor, endColor As Color
        Select Case range
            Case 1
                startColor = Color.FromArgb(255, 110, 126, 22)
                endColor = Color.FromArgb(255, 164, 186, 41)
            Case 2
                startColor = Color.FromArgb(255, 253, 189, 72)
                endColor = Color.FromArgb(255, 247, 170, 27)
            Case Else
                startColor = Color.FromArgb(255, 211, 64, 75)
                endColor = Color.FromArgb(255, 198, 45, 54)
        End Select

        ' Offset 0 puts startColor at StartPoint (y 0, the top) and offset 1 puts endColor at
        ' EndPoint (y 1, the bottom).
        Dim rangeGradientStops As New Infragistics.Win.DataVisualization.GradientStopCollection()
        rangeGradientStops.Add(startColor, 0)
        rangeGradientStops.Add(endColor, 1)

        rangeBrush.GradientStops = rangeGradientStops
        Return rangeBrush
    End Function
End Class
End Namespace
