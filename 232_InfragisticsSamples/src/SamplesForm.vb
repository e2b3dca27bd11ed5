' Builds a radial gauge when the form loads and wires track bars, combo editors and color pickers
' so that each control's change event copies its value onto one needle or pivot property of that
' gauge. Load runs in a fixed order: theme, form captions, gauge creation, combo data sources,
' then ResetToOriginalValues, whose assignments reach the gauge through the same change handlers.
' A track-bar value of zero or an empty color calls the matching Reset method, which hands the
' property back to the gauge rather than setting it to zero. The ultraRadialGauge field is the
' only state the handlers share.
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System

Partial Public Class SamplesForm
    Inherits System.Windows.Forms.Form
    Private Sub SamplesForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'Load the theme if the theme file is exists
        Dim t As System.IO.Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        If t IsNot Nothing Then
            ' The Using block disposes the theme stream once StyleManager has read it; when no
            ' stream comes back, the form keeps its default styling.
            Using t
                Win.AppStyling.StyleManager.Load(t)
            End Using
        End If

        Me.InitializeForm()

        ' The gauge must exist before ResetToOriginalValues runs, because the change handlers
        ' fired by the reset dereference this field.
        ultraRadialGauge = CreateUltraRadialGauge()

        PanelCenter.ClientArea.Controls.Add(ultraRadialGauge)

        ' The data sources are bound before the reset so that the enum values assigned to the
        ' combo editors there match items in their lists.
        Me.cboNeedleShape.DataSource = [Enum].GetValues(GetType(RadialGaugeNeedleShape))
        Me.cboPivotShape.DataSource = [Enum].GetValues(GetType(RadialGaugePivotShape))

        Me.ResetToOriginalValues()

    End Sub

    Private Sub utbNeedleValue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbNeedleValue.ValueChanged

        Dim utb As UltraTrackBar = DirectCast(sender, UltraTrackBar)

        ultraRadialGauge.Value = utb.Value

    End Sub

    Private Sub utbStartExtent_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbStartExtent.ValueChanged

        Dim utb As UltraTrackBar = DirectCast(sender, UltraTrackBar)

        ' Zero on these extent and ratio sliders means the gauge's own default, not a literal
        ' zero.
        If utb.Value = 0 Then

            ultraRadialGauge.ResetNeedleStartExtent()

        Else

            ' The slider works in hundredths, so the reset value of 48 becomes an extent of 0.48.
            ultraRadialGauge.NeedleStartExtent = utb.Value / 100.0

        End If

    End Sub

    Private Sub utbEndExtent_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbEndExtent.ValueChanged

        Dim utb As UltraTrackBar = DirectCast(sender, UltraTrackBar)

        If utb.Value = 0 Then

            ultraRadialGauge.ResetNeedleEndExtent()

        Else

            ultraRadialGauge.NeedleEndExtent = utb.Value / 100.0

        End If

    End Sub

    Private Sub utbStartWidthRatio_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbStartWidthRatio.ValueChanged

        Dim utb As UltraTrackBar = DirectCast(sender, UltraTrackBar)

        If utb.Value = 0 Then

            ultraRadialGauge.ResetNeedleStartWidthRatio()

        Else

            ultraRadialGauge.NeedleStartWidthRatio = utb.Value / 100.0

        End If

    End Sub

    Private Sub utbEndWidthRatio_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbEndWidthRatio.ValueChanged

        Dim utb As UltraTrackBar = DirectCast(sender, UltraTrackBar)

        If utb.Value = 0 Then

            ultraRadialGauge.ResetNeedleEndWidthRatio()

        Else

            ultraRadialGauge.NeedleEndWidthRatio = utb.Value / 100.0

        End If

    End Sub

    Private Sub cboNeedleShape_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboNeedleShape.ValueChanged

        Dim value As RadialGaugeNeedleShape = CType(CType(sender, UltraComboEditor).Value, RadialGaugeNeedleShape)

        ultraRadialGauge.NeedleShape = value

        Select Case value

            ' The end width ratio slider is shown only for these four shapes; for every other
            ' shape it and its label are hidden.
            Case RadialGaugeNeedleShape.Rectangle, RadialGaugeNeedleShape.Trapezoid, _
                 RadialGaugeNeedleShape.RectangleWithBulb, RadialGaugeNeedleShape.TrapezoidWithBulb
                Me.lblEndWidthRatio.Visible = True
                Me.utbEndWidthRatio.Visible = True

            Case Else
                Me.lblEndWidthRatio.Visible = False
                Me.utbEndWidthRatio.Visible = False

        End Select

    End Sub

    Private Sub cboPivotShape_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboPivotShape.ValueChanged

        Dim value As RadialGaugePivotShape = CType(CType(sender, UltraComboEditor).Value, RadialGaugePivotShape)

        ultraRadialGauge.NeedlePivotShape = value

    End Sub

    Private Sub ucpNeedleBrush_ColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ucpNeedleBrush.ColorChanged

        Dim ucp As UltraColorPicker = DirectCast(sender, UltraColorPicker)

        ' The reset assigns Nothing to each picker, which lands here and restores the gauge's
        ' default brush.
        If ucp.Value Is Nothing OrElse ucp.Color.IsEmpty Then

            ultraRadialGauge.ResetNeedleBrush()

        Else

            ' A new SolidBrush is built from the picked color on each change.
            ultraRadialGauge.NeedleBrush = New SolidBrush(ucp.Color)

        End If

    End Sub

    Private Sub ucpNeedleOutline_ColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ucpNeedleOutline.ColorChanged

        Dim ucp As UltraColorPicker = DirectCast(sender, UltraColorPicker)

        If ucp.Value Is Nothing OrElse ucp.Color.IsEmpty Then

            ultraRadialGauge.ResetNeedleOutline()

        Else

            ultraRadialGauge.NeedleOutline = New SolidBrush(ucp.Color)

        End If

    End Sub

    Private Sub ucpPivotBrush_ColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ucpPivotBrush.ColorChanged

        Dim ucp As UltraColorPicker = DirectCast(sender, UltraColorPicker)

        If ucp.Value Is Nothing OrElse ucp.Color.IsEmpty Then

            ultraRadialGauge.ResetNeedlePivotBrush()

        Else

            ultraRadialGauge.NeedlePivotBrush = New SolidBrush(ucp.Color)

        End If

    End Sub

    Private Sub ucpPivotOutline_ColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ucpPivotOutline.ColorChanged

        Dim ucp As UltraColorPicker = DirectCast(sender, UltraColorPicker)

        If ucp.Value Is Nothing OrElse ucp.Color.IsEmpty Then

            ultraRadialGauge.ResetNeedlePivotOutline()

        Else

            ultraRadialGauge.NeedlePivotOutline = New SolidBrush(ucp.Color)

        End If

    End Sub

    Private Sub btnResetToOriginalValues_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnResetToOriginalValues.Click

        Me.ResetToOriginalValues()

    End Sub

    Public Sub InitializeForm()

        'Set Title
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription

        'Load Sample Code
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

    End Sub

    Private Function CreateUltraRadialGauge() As UltraRadialGauge

        Dim radialGauge As New UltraRadialGauge()

        ' Centers the gauge in the panel from its default size: a 500-wide panel and a 300-wide
        ' gauge give Left = 100.
        radialGauge.Left = CInt((PanelCenter.Width - radialGauge.Width) / 2)
        radialGauge.Top = CInt((PanelCenter.Height - radialGauge.Height) / 2)

        ' A zero duration makes each property change show at once instead of animating toward it.
        radialGauge.TransitionDuration = 0

        ' With no anchor, the gauge keeps its relative place in the panel as the panel resizes, so
        ' it stays roughly centered.
        radialGauge.Anchor = AnchorStyles.None

        Return radialGauge

    End Function

    Private Sub ResetToOriginalValues()

        ' Assigning these values raises the controls' change events where a value differs, and
        ' those handlers push the values onto the gauge. Zeros on the extent and ratio sliders
        ' select the gauge defaults.
        Me.utbNeedleValue.Value = 60
        Me.utbStartExtent.Value = 0
        Me.utbEndExtent.Value = 48
        Me.utbStartWidthRatio.Value = 0
        Me.utbEndWidthRatio.Value = 0
        Me.cboNeedleShape.Value = RadialGaugeNeedleShape.Needle
        Me.cboPivotShape.Value = RadialGaugePivotShape.CircleOverlay
        Me.ucpNeedleBrush.Value = Nothing
        Me.ucpNeedleOutline.Value = Nothing
        Me.ucpPivotBrush.Value = Nothing
        Me.ucpPivotOutline.Value = Nothing

    End Sub

    ''' <summary>
    ''' Assigned in SamplesForm_Load and read by every handler; a handler that fires before load
    ''' finishes would find it empty.
    ''' </summary>
    Protected ultraRadialGauge As UltraRadialGauge

End Class
