Imports Infragistics.Extension
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling

Public Class SampleForm

    Private Sub SampleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' pre-set the slider values.
        Me.slider1X.Value = 3
        ' Each of these values differs from the designer value 5, so each one raises ValueChanged.
        ' This replaces the designer's control points with upper (0.3, 0.3) and lower (0.7, 0.4).
        Me.slider1Y.Value = 3
        Me.slider2X.Value = 7
        Me.slider2Y.Value = 4

        ' set the provider type of data source for UltraFunnelChart.
        Me.UltraFunnelChart1.DataSource = New TestData()

        ' set the chart properties such as valueMember, labelMembers and visibility for outer and inner labels.
        Me.UltraFunnelChart1.ValueMemberPath = "Value"
        ' These paths must match property names on the TestData items. The inner label repeats the
        ' value that sizes each slice.
        Me.UltraFunnelChart1.InnerLabelMemberPath = "Value"
        Me.UltraFunnelChart1.OuterLabelMemberPath = "Label"
        Me.UltraFunnelChart1.OuterLabelVisibility = Infragistics.Portable.Components.UI.Visibility.Visible
        Me.UltraFunnelChart1.InnerLabelVisibility = Infragistics.Portable.Components.UI.Visibility.Visible

        ' the UseBezierCurve flag creates a funnel with a smooth bezier curve.
        Me.UltraFunnelChart1.UseBezierCurve = True

        ' turn unselectedstyles on.
        Me.UltraFunnelChart1.UseUnselectedStyle = True

        ' set the transition duration for the new funnel appear.
        Me.UltraFunnelChart1.TransitionDuration = 500
    End Sub

    ' TrackBar value changed event hadler for all trackbars.
    Private Sub trackBar_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                     slider1X.ValueChanged, _
                                                                                     slider1Y.ValueChanged, _
                                                                                     slider2X.ValueChanged, _
                                                                                     slider2Y.ValueChanged
        ' update the control points based on the slider values.
        ' change upper control point if it is one of the top sliders.
        If sender Is Me.slider1X Or sender Is Me.slider1Y Then
            ' Each slider step is a tenth of a coordinate, so a slider at 3 gives 0.3. Both
            ' coordinates are rebuilt from both sliders, so moving one keeps the other.
            Me.UltraFunnelChart1.UpperBezierControlPoint = New Infragistics.Win.DataVisualization.Point( _
            Convert.ToSingle(slider1X.Value / 10D), Convert.ToSingle(slider1Y.Value / 10D))
            ' change lower control point if it is one of the bottom sliders.
        ElseIf sender Is Me.slider2X Or sender Is Me.slider2Y Then
            Me.UltraFunnelChart1.LowerBezierControlPoint = New Infragistics.Win.DataVisualization.Point( _
            Me.slider2X.Value / 10, Me.slider2Y.Value / 10)
        End If
    End Sub

    ' Check box to turn the bezier curve on or off.
    Private Sub cbUseBezierCurve_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUseBezierCurve.CheckedChanged
        ' use bezier curve if the check box is checked.
        Me.UltraFunnelChart1.UseBezierCurve = cbUseBezierCurve.Checked

        ' control the enabled status of sliders in order to launch the slider value changed event.
        Me.slider1X.Enabled = cbUseBezierCurve.Checked
        ' The checkbox starts checked in the designer, so the sliders start enabled.
        Me.slider1Y.Enabled = cbUseBezierCurve.Checked
        Me.slider2X.Enabled = cbUseBezierCurve.Checked
        Me.slider2Y.Enabled = cbUseBezierCurve.Checked
    End Sub

    ''' <summary>
    ''' InitializeForm must follow InitializeComponent, because it uses the form manager and
    ''' sampleInfo created there.
    ''' </summary>
    Public Sub New()
        Dim theme As IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        ' If the theme resource is not found, the form keeps its default styling.
        If theme IsNot Nothing Then
            StyleManager.Load(theme)
            theme.Dispose()
        End If
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitializeForm()
    End Sub

    Public Sub InitializeForm()

        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
    End Sub

End Class
