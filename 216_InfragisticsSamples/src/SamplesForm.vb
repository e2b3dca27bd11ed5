#Region "Imports statements"
Imports Infragistics.Win.DataVisualization
Imports Infragistics
#End Region ' Imports statements

Public Class SamplesForm
    Protected ultraRadialGauge As UltraRadialGauge

    ''' <summary>
    ''' Loads the theme, builds the gauge, then seeds the controls from it.
    ''' </summary>
    Private Sub SamplesForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' load the current theme from the resource file
        Using fileStream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' If the theme file is absent, the form keeps its default styling.
            If fileStream IsNot Nothing Then
                ' load the resource theme
                Win.AppStyling.StyleManager.Load(fileStream)
            End If
        End Using

        ' initialize form
        InitializeForm()

        ' The gauge must exist before the sliders get their values below. Their ValueChanged
        ' handlers are what push those values into range 0.
        ultraRadialGauge = CreateRadialGauge()

        PanelCenter.ClientArea.Controls.Add(ultraRadialGauge)

        ' initialize range options
        utbInnerStartExtent.MinValue = 0
        ' MinValue and MaxValue are set before Value so the value lies inside the slider's range.
        utbInnerStartExtent.MaxValue = 100
        ' CreateRadialGauge sets no extents on the range, so these slider defaults supply the
        ' band's thickness. This assumes ValueChanged fires, which needs the value to differ from
        ' the slider's current one.
        utbInnerStartExtent.Value = 60

        utbInnerEndExtent.MinValue = 0
        utbInnerEndExtent.MaxValue = 100
        utbInnerEndExtent.Value = 60

        utbOuterStartExtent.MinValue = 0
        utbOuterStartExtent.MaxValue = 100
        utbOuterStartExtent.Value = 67

        utbOuterEndExtent.MinValue = 0
        utbOuterEndExtent.MaxValue = 100
        utbOuterEndExtent.Value = 74

        utbStartValue.MinValue = 0
        utbStartValue.MaxValue = 100
        ' This matches oRange.StartValue, and the end value below matches oRange.EndValue.
        utbStartValue.Value = 70

        utbEndValue.MinValue = 0
        utbEndValue.MaxValue = 100
        utbEndValue.Value = 100

        utbTransitionDuration.MinValue = 0
        utbTransitionDuration.MaxValue = 20
        utbTransitionDuration.Value = 15

        ' DirectCast assumes the library keeps a Color assigned to Brush as a SolidColorBrush. Any
        ' other brush type on range 0 would throw here. Setting the picker's Color also fires
        ' ColorChanged, which writes the same colour back.
        ucpBrush.Color = DirectCast(ultraRadialGauge.Ranges(0).Brush, SolidColorBrush).Color
        ucpBrushOutline.Color = DirectCast(ultraRadialGauge.Ranges(0).Outline, SolidColorBrush).Color
    End Sub

    Private Sub utbInnerStartExtent_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbInnerStartExtent.ValueChanged
        ' Slider events can fire before Load assigns the gauge, so every handler skips its update
        ' while the gauge is Nothing.
        If (ultraRadialGauge IsNot Nothing) Then
            ' Sliders run from 0 to 100 and extents run from 0 to 1, so a value of 60 becomes 0.6.
            ultraRadialGauge.Ranges(0).InnerStartExtent = utbInnerStartExtent.Value / 100.0
        End If
    End Sub

    Private Sub utbInnerEndExtent_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbInnerEndExtent.ValueChanged
        If (ultraRadialGauge IsNot Nothing) Then
            ultraRadialGauge.Ranges(0).InnerEndExtent = utbInnerEndExtent.Value / 100.0
        End If
    End Sub

    Private Sub utbOuterStartExtent_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbOuterStartExtent.ValueChanged
        If (ultraRadialGauge IsNot Nothing) Then
            ultraRadialGauge.Ranges(0).OuterStartExtent = utbOuterStartExtent.Value / 100.0
        End If
    End Sub

    Private Sub utbOuterEndExtent_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbOuterEndExtent.ValueChanged
        If (ultraRadialGauge IsNot Nothing) Then
            ultraRadialGauge.Ranges(0).OuterEndExtent = utbOuterEndExtent.Value / 100.0
        End If
    End Sub

    Private Sub utbStartValue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbStartValue.ValueChanged
        If (ultraRadialGauge IsNot Nothing) Then
            ' No scaling is needed because the slider range 0–100 matches the gauge's MinimumValue
            ' and MaximumValue.
            ultraRadialGauge.Ranges(0).StartValue = utbStartValue.Value
        End If
    End Sub

    Private Sub utbEndValue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbEndValue.ValueChanged
        If (ultraRadialGauge IsNot Nothing) Then
            ultraRadialGauge.Ranges(0).EndValue = utbEndValue.Value
        End If
    End Sub

    Private Sub utbTransitionDuration_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbTransitionDuration.ValueChanged
        If (ultraRadialGauge IsNot Nothing) Then
            ' Slider steps are multiplied by 100, so 0–20 maps to 0–2000. The default of 15 gives
            ' 1500, the same value CreateRadialGauge sets.
            ultraRadialGauge.TransitionDuration = utbTransitionDuration.Value * 100
        End If
    End Sub

    Private Sub ucpBrush_ColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ucpBrush.ColorChanged
        If (ultraRadialGauge IsNot Nothing) Then
            ' A plain Color is assigned here and becomes the range's solid brush, which Load later
            ' reads back.
            ultraRadialGauge.Ranges(0).Brush = ucpBrush.Color
        End If
    End Sub

    Private Sub ucpBrushOutline_ColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ucpBrushOutline.ColorChanged
        If (ultraRadialGauge IsNot Nothing) Then
            ultraRadialGauge.Ranges(0).Outline = ucpBrushOutline.Color
        End If
    End Sub

#Region "Initialize Form"

    Public Sub InitializeForm()

        ' set form caption
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        ' load images
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        ' set sample information
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer

        ' set code viewer file path
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

    End Sub

#End Region ' Initialize Form

#Region "Create Sample"

    ''' <summary>
    ''' Builds the gauge with exactly one range. Every handler addresses it as Ranges(0), so adding
    ''' or reordering ranges changes which band the controls edit.
    ''' </summary>
    Private Function CreateRadialGauge() As UltraRadialGauge

        Dim radialGauge = New UltraRadialGauge()

        radialGauge.Width = 400
        ' Centres the gauge using its default Height. For example, a panel 800 wide gives Left =
        ' (800 - 400) / 2 = 200.
        radialGauge.Left = CInt((PanelCenter.Width - radialGauge.Width) / 2)
        radialGauge.Top = CInt((PanelCenter.Height - radialGauge.Height) / 2)

        radialGauge.MinorTickEndExtent = 0.64
        radialGauge.MinorTickStartExtent = 0.67
        radialGauge.TickStartExtent = 0.6
        radialGauge.TickEndExtent = 0.67
        radialGauge.LabelExtent = 0.73
        radialGauge.TransitionDuration = 1500
        ' With no anchors, WinForms keeps the gauge's relative position as PanelCenter resizes, so
        ' it stays centred.
        radialGauge.Anchor = System.Windows.Forms.AnchorStyles.None
        radialGauge.FontSize = 11
        radialGauge.ScaleBrush = System.Drawing.Color.Transparent
        radialGauge.MinimumValue = 0
        radialGauge.MaximumValue = 100
        radialGauge.Value = 0

        ''''''''set the 'Backing' item of the radialgauge properties''''''''
        ''''''''set the backingstrokethickness equal to 4''''''''
        radialGauge.BackingStrokeThickness = 4

        ''''''''set the backingoutline equal to a solidcolorbrush object with a blue color''''''''
        radialGauge.BackingOutline = New Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(255, 39, 136, 177))

        ''''''''set the 'NeedleBrush' item of the radialgauge equal to a linear gradient type object defined by a X:0.5 Y:0 and a X:0.5 and Y:1 point each 
        ''''''''and a color palette of dark gray to gray''''''''
        radialGauge.NeedleBrush = New Win.DataVisualization.LinearGradientBrush(New System.Nullable(Of Win.DataVisualization.Point)(New Win.DataVisualization.Point(0.5, 0)), New System.Nullable(Of Win.DataVisualization.Point)(New Win.DataVisualization.Point(0.5, 1)),
                                                                         New System.Drawing.Color() {System.Drawing.Color.FromArgb(255, 62, 62, 62),
                                                                         System.Drawing.Color.FromArgb(255, 105, 105, 105)},
                                                                         New Double() {0, 1})
        ''''''''set the 'NeedleOutline' item of the radialgauge equal to a solidcolorbrush type object, assigning the color equal to dark gray''''''''
        radialGauge.NeedleOutline = New Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(255, 62, 62, 62))

        ''''''''set the 'NeedlePivotBrush' item of the radialgauge equal to a linear gradient type object defined by a X:0.5 Y:0 and a X:0.5 and Y:1 point each 
        '''''''' and a color palette of dark gray to gray ''''''''
        radialGauge.NeedlePivotBrush = New Win.DataVisualization.LinearGradientBrush(New System.Nullable(Of Win.DataVisualization.Point)(New Win.DataVisualization.Point(0.5, 0)), New System.Nullable(Of Win.DataVisualization.Point)(New Win.DataVisualization.Point(0.5, 1)),
                                                                         New System.Drawing.Color() {System.Drawing.Color.FromArgb(255, 62, 62, 62),
                                                                         System.Drawing.Color.FromArgb(255, 105, 105, 105)},
                                                                         New Double() {1, 0})

        ''''''''set the 'NeedlePivotOutline' item of the radialgauge''''''''
        ''''''''set the needlepivotoutline equal to the needleoutline''''''''
        radialGauge.NeedlePivotOutline = radialGauge.NeedleOutline

        ''''''''Create a new progress indicating RadialGaugeRange''''''''

        ''''''''create a new Rangeitem called oRange''''''''
        Dim oRange = New Win.DataVisualization.RadialGaugeRange()

        ''''''''set the 'Brush' item of the oRange rangeitem''''''''
        ''''''''give it a light blue color''''''''
        oRange.Brush = System.Drawing.Color.FromArgb(255, 22, 169, 231)

        ''''''''set the 'Outline' item of the oRange rangeitem equal to the value of its 'Brush' item''''''''
        oRange.Outline = oRange.Brush

        ''''''''set the 'StartValue' of the oRange rangeitem equal to 70''''''''
        oRange.StartValue = 70

        ''''''''set the 'EndValue' of the oRange rangeitem equal to 100''''''''
        oRange.EndValue = 100

        ''''''''add the oRange rangeitem to the ranges of the radialgauge using the ranges property and the add function''''''''
        radialGauge.Ranges.Add(oRange)

        Return radialGauge
    End Function

#End Region ' Create Sample

End Class
