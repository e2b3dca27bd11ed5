' Hosts a radial gauge built in code and ties a set of editors (track bars, a combo editor and a
' color picker) to its scale and animation settings. On load it applies a theme if one is found,
' sets the caption and sample info, then creates and centers the gauge. Next it copies the gauge's
' starting values into the editors, and only then attaches the change handlers, so that initial
' copy does not echo back. Each handler reads its sender and writes one gauge property, mapping
' track bar integers to fractions by dividing by 100.
Imports SweepDirection = Infragistics.Portable.Graphics.Media.SweepDirection
Imports Infragistics.Extension
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors

Partial Public Class SamplesForm
    Protected ultraRadialGauge As UltraRadialGauge

    Private Sub SamplesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' When no theme stream comes back, the Nothing check skips loading and the default styling
        ' stays.
        Using themeStream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If themeStream IsNot Nothing Then
                StyleManager.Load(themeStream)
            End If
        End Using

        InitializeForm()

        ' The gauge is created here, after InitializeForm, and CreateUltraRadialGauge centers it
        ' using PanelCenter's current size.
        Me.ultraRadialGauge = Me.CreateUltraRadialGauge()
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraRadialGauge)
        ' Track bars hold hundredths of the gauge's fractional extents, so a ScaleEndExtent of
        ' 0.58 becomes 58 and an oversweep of 2.5 becomes 250.
        Me.utbStartExtent.Value = Convert.ToInt32(Me.ultraRadialGauge.ScaleStartExtent * 100.0)
        Me.utbEndExtent.Value = Convert.ToInt32(Me.ultraRadialGauge.ScaleEndExtent * 100.0)
        Me.utbScaleOversweep.Value = Convert.ToInt32(Me.ultraRadialGauge.ScaleOversweep * 100.0)
        ' The combo lists the enum's values themselves, which lets the handler cast Value straight
        ' back to SweepDirection.
        Me.cbeSweepDirection.DataSource = [Enum].GetValues(GetType(SweepDirection))
        Me.cbeSweepDirection.Value = Me.ultraRadialGauge.ScaleSweepDirection
        ' This cast only works because CreateUltraRadialGauge gives ScaleBrush a SolidColorBrush;
        ' any other brush type would make it fail.
        Me.cpScaleBrush.Color = CType(Me.ultraRadialGauge.ScaleBrush, SolidColorBrush).Color
        Me.utbTransitionDuration.Value = Me.ultraRadialGauge.TransitionDuration

        ' Handlers are attached after the editors are filled, so the assignments above neither set
        ' gauge properties again nor update the value labels.
        AddHandler Me.utbStartExtent.ValueChanged, AddressOf Me.utbStartExtent_ValueChanged
        AddHandler Me.utbEndExtent.ValueChanged, AddressOf Me.utbEndExtent_ValueChanged
        AddHandler Me.utbScaleOversweep.ValueChanged, AddressOf Me.utbScaleOversweep_ValueChanged
        AddHandler Me.cbeSweepDirection.SelectionChanged, AddressOf Me.cbeSweepDirection_SelectionChanged
        AddHandler Me.cpScaleBrush.ColorChanged, AddressOf Me.cpScaleBrush_ColorChanged
        AddHandler Me.utbTransitionDuration.ValueChanged, AddressOf Me.utbTransitionDuration_ValueChanged

    End Sub

    Private Sub cbeSweepDirection_SelectionChanged(sender As Object, e As EventArgs)
        Dim ultraComboEditor = DirectCast(sender, UltraComboEditor)
        Me.ultraRadialGauge.ScaleSweepDirection = CType(ultraComboEditor.Value, SweepDirection)
    End Sub

    Private Sub cpScaleBrush_ColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim colorPickerTool = DirectCast(sender, UltraColorPicker)
        Me.ultraRadialGauge.ScaleBrush = colorPickerTool.Color
    End Sub

    Private Sub utbEndExtent_ValueChanged(sender As Object, e As EventArgs)
        Dim ultraTrackBar = DirectCast(sender, UltraTrackBar)
        ' A track value of 58 becomes 0.58 on the gauge, and the label shows it with two decimals
        ' as "0.58".
        Me.ultraRadialGauge.ScaleEndExtent = CDbl(ultraTrackBar.Value) / 100.0
        Me.lblEndExtentValue.Text = Me.ultraRadialGauge.ScaleEndExtent.ToString("F2")
    End Sub

    Private Sub utbScaleOversweep_ValueChanged(sender As Object, e As EventArgs)
        Dim ultraTrackBar = DirectCast(sender, UltraTrackBar)
        Me.ultraRadialGauge.ScaleOversweep = CDbl(ultraTrackBar.Value) / 100.0
        Me.lblScaleOversweepValue.Text = Me.ultraRadialGauge.ScaleOversweep.ToString("F2")
    End Sub

    Private Sub utbStartExtent_ValueChanged(sender As Object, e As EventArgs)
        Dim ultraTrackBar = DirectCast(sender, UltraTrackBar)
        Me.ultraRadialGauge.ScaleStartExtent = CDbl(ultraTrackBar.Value) / 100.0
        Me.lblStartExtentValue.Text = Me.ultraRadialGauge.ScaleStartExtent.ToString("F2")
    End Sub

    Private Sub utbTransitionDuration_ValueChanged(sender As Object, e As EventArgs)
        Dim ultraTrackBar = DirectCast(sender, UltraTrackBar)
        Me.ultraRadialGauge.TransitionDuration = ultraTrackBar.Value
        ' The gauge takes the raw track value, but the label divides it by 100, so 200 is shown as
        ' "2.00".
        Me.lblTransitionDurationValue.Text = (Me.ultraRadialGauge.TransitionDuration / 100.0).ToString("F2")
    End Sub

    ''' <summary>
    ''' Initializes form.
    ''' </summary>
    Public Sub InitializeForm()
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        FormManager.LoadImagesFor(CType(Me, Form), Me.SplitterTop, Me.SplitterRight, Nothing)
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub


    Private Function CreateUltraRadialGauge() As UltraRadialGauge
        Dim uris As New UltraRadialGauge
        ' Centers the gauge using its default size, e.g. a 600-wide panel and a 300-wide gauge
        ' give Left = 150; Anchor None then keeps it centered as the panel resizes.
        uris.Left = (Me.PanelCenter.Width - uris.Width) / 2.0
        uris.Top = (Me.PanelCenter.Height - uris.Height) / 2.0
        uris.Anchor = AnchorStyles.None
        ' Drawn clockwise, a scale from 140 around to 40 spans 260 degrees, leaving a gap at the
        ' bottom.
        uris.ScaleStartAngle = 140
        uris.ScaleEndAngle = 40
        uris.MinimumValue = 0
        uris.MaximumValue = 100
        uris.Value = 0
        uris.LabelExtent = 0.7
        uris.BackingStrokeThickness = 4.0
        uris.BackingOutline = New SolidColorBrush(Color.FromArgb(255, 39, 136, 177))
        ' The needle's gradient runs top to bottom from dark to lighter gray; the pivot below uses
        ' the same colors with the offsets swapped.
        uris.NeedleBrush = New LinearGradientBrush(New System.Nullable(Of Point)(New Point(0.5, 0.0)), New System.Nullable(Of Point)(New Point(0.5, 1.0)), {Color.FromArgb(255, 62, 62, 62), Color.FromArgb(255, 105, 105, 105)}, {0.0, 1.0})
        uris.NeedleOutline = New SolidColorBrush(Color.FromArgb(255, 62, 62, 62))
        uris.NeedlePivotBrush = New LinearGradientBrush(New System.Nullable(Of Point)(New Point(0.5, 0.0)), New System.Nullable(Of Point)(New Point(0.5, 1.0)), {Color.FromArgb(255, 62, 62, 62), Color.FromArgb(255, 105, 105, 105)}, {1.0, 0.0})
        uris.NeedlePivotOutline = uris.NeedleOutline
        uris.ScaleBrush = New SolidColorBrush(Color.FromArgb(255, 59, 183, 235))
        ' These are the starting values that SamplesForm_Load copies into the track bars and the
        ' combo editor.
        uris.ScaleStartExtent = 0.5
        uris.ScaleEndExtent = 0.58
        uris.ScaleOversweep = 2.5
        uris.ScaleSweepDirection = SweepDirection.Clockwise
        uris.TransitionDuration = 200

        Return uris
    End Function
End Class
