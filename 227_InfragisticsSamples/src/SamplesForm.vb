' Builds a sample window around a full-circle radial gauge whose transition duration, label
' interval and label extent are driven by three track bars. On load it applies a style library
' from a resource stream and fills in the caption and sample info. It then creates the gauge,
' centers it in the center panel, and sets each track bar's range and starting value. The handlers
' are attached only after those values are set, so the starting assignments do not reach the gauge
' through them. Each handler casts its sender back to a track bar and converts the bar's value
' into the gauge property's units.
Imports Infragistics.Win

Partial Public Class SamplesForm

    Protected ultraRadialGauge As Win.DataVisualization.UltraRadialGauge

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub SamplesForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' GetTheme can return Nothing, so the style library is loaded only when a stream comes
        ' back, and that stream is disposed once loading is done.
        Dim istream As IO.Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        If istream IsNot Nothing Then
            AppStyling.StyleManager.Load(istream)
            istream.Dispose()
        End If

        Me.InitializeForm()

        ' The field must be assigned before the handlers below are attached, since every handler
        ' dereferences it.
        ultraRadialGauge = CreateUltraRadialGauge()
        Me.PanelCenter.ClientArea.Controls.Add(ultraRadialGauge)

        ' The starting values match the gauge's own defaults: 15 becomes 1500 ms, 10 is the
        ' interval, and 70 becomes an extent of 0.7.
        utbTransitionDuration.MinValue = 0
        utbTransitionDuration.MaxValue = 20
        utbTransitionDuration.Value = 15

        utbLabelInterval.MinValue = 10
        utbLabelInterval.MaxValue = 100
        utbLabelInterval.Value = 10

        utbLabelExtent.MinValue = 0
        utbLabelExtent.MaxValue = 100
        utbLabelExtent.Value = 70

        AddHandler utbTransitionDuration.ValueChanged, AddressOf utbTransitionDuration_ValueChanged
        AddHandler utbLabelInterval.ValueChanged, AddressOf utbLabelInterval_ValueChanged
        AddHandler utbLabelExtent.ValueChanged, AddressOf utbLabelExtent_ValueChanged
    End Sub

    Private Sub utbTransitionDuration_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim tb As Win.UltraWinEditors.UltraTrackBar = CType(sender, Win.UltraWinEditors.UltraTrackBar)
        ' The bar counts tenths of a second, so a value of 15 becomes 1500 ms.
        ultraRadialGauge.TransitionDuration = tb.Value * 100
    End Sub

    Private Sub utbLabelInterval_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim tb As Win.UltraWinEditors.UltraTrackBar = CType(sender, Win.UltraWinEditors.UltraTrackBar)
        ultraRadialGauge.LabelInterval = tb.Value
    End Sub

    Private Sub utbLabelExtent_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim tb As Win.UltraWinEditors.UltraTrackBar = CType(sender, Win.UltraWinEditors.UltraTrackBar)
        ' The bar value is turned into a fraction, so 70 becomes a label extent of 0.7.
        ultraRadialGauge.LabelExtent = tb.Value / 100.0
    End Sub

    Public Sub InitializeForm()
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer

        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub

    Private Function CreateUltraRadialGauge() As Win.DataVisualization.UltraRadialGauge
        Dim gauge As New Win.DataVisualization.UltraRadialGauge()
        ' Half the spare width and height places the gauge in the middle of the panel, and Anchor
        ' None keeps it there in proportion when the panel resizes.
        gauge.Left = CInt((Me.PanelCenter.Width - gauge.Width) / 2)
        gauge.Top = CInt((Me.PanelCenter.Height - gauge.Height) / 2)
        gauge.TransitionDuration = 1500
        gauge.Anchor = AnchorStyles.None

        'Set Linear Scale Gauge's Properties
        gauge.ScaleStartAngle = 0.0
        ' A start angle of 0 and an end angle of 360 make the scale run the full circle.
        gauge.ScaleEndAngle = 360.0
        gauge.ScaleBrush = Color.Transparent
        gauge.MinimumValue = 0.0
        gauge.MaximumValue = 100.0
        gauge.Value = 0.0
        gauge.LabelExtent = 0.7
        gauge.LabelInterval = 10.0
        gauge.BackingStrokeThickness = 4.0
        gauge.BackingOutline = New Win.DataVisualization.SolidColorBrush(Color.FromArgb(255, 39, 136, 177))

        ' The gradient runs from the top (0.5, 0) to the bottom (0.5, 1), dark to lighter, and the
        ' pivot brush below reverses it with offsets {1, 0}.
        gauge.NeedleBrush = New Win.DataVisualization.LinearGradientBrush(New Win.DataVisualization.Point(0.5, 0), New Win.DataVisualization.Point(0.5, 1), _
        New Color() {Color.FromArgb(255, 62, 62, 62), Color.FromArgb(255, 105, 105, 105)}, _
        New Double() {0, 1})
        gauge.NeedleOutline = New Win.DataVisualization.SolidColorBrush(Color.FromArgb(255, 62, 62, 62))
        gauge.NeedlePivotBrush = New Win.DataVisualization.LinearGradientBrush(New Win.DataVisualization.Point(0.5, 0), New Win.DataVisualization.Point(0.5, 1), _
            New Color() {Color.FromArgb(255, 62, 62, 62), Color.FromArgb(255, 105, 105, 105)}, _
            New Double() {1, 0})
        ' The pivot outline reuses the needle outline's brush object rather than a copy.
        gauge.NeedlePivotOutline = gauge.NeedleOutline
        gauge.ScaleBrush = New Win.DataVisualization.SolidColorBrush(Color.FromArgb(255, 59, 183, 235))
        Return gauge
    End Function
End Class
