' Builds a demo form whose sliders and check boxes change the angle and radius axes of a polar
' chart while it is shown. On load the form applies an optional theme. InitializeForm then sets
' each slider's range, start value and label, and CreateChart builds an UltraDataChart whose axes
' and two spline series take their starting settings from those sliders. Only after that are the
' change handlers attached. Each handler finds its axis by position in DataChart.Axes, 0 for the
' angle axis and 1 for the radius axis, writes the control's new value into it and rewrites the
' label next to the control.
Imports Infragistics.Extension
Imports Infragistics.Extensions
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Shared
Imports Infragistics.Win.Misc
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Extension.Models

Partial Public Class SampleForm
    Inherits Form

    ''' <summary>
    ''' Holds the chart built by CreateChart during Load; every axis handler and the reset button
    ''' read it, so it must be assigned before any handler is attached.
    ''' </summary>
    Protected DataChart As Infragistics.Win.DataVisualization.UltraDataChart
    ''' <summary>
    ''' Declared for a legend, but nothing in this form assigns it or adds it to a panel.
    ''' </summary>
    Protected ChartLegend As Infragistics.Win.DataVisualization.UltraLegend
    
#Region "Sample Form"

    ''' <summary>
    ''' Only the designer setup runs here. Building the chart and wiring its controls are left to
    ''' the Load event, so the sliders and labels already exist when they are configured.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf SampleForm_Load
    End Sub

#End Region ' Sample Form

#Region "InitializeComponent"

    ''' <summary>
    ''' The order of steps matters. CreateChart reads slider values that InitializeForm sets, so
    ''' InitializeForm must run first. The handlers are attached last, so the slider values set
    ''' during setup raise no handler while DataChart is still Nothing.
    ''' </summary>
    Private Sub SampleForm_Load(sender As Object, e As EventArgs)

        ' The stream is styled only when one is returned; with Nothing the form keeps its default
        ' look. The Using block closes the stream after StyleManager has read it.
        Using theme As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If theme IsNot Nothing Then
                StyleManager.Load(theme)
            End If
        End Using

        InitializeForm()
        ' The chart is kept in DataChart before any handler is attached, because every handler
        ' reads the axes through that field.
        DataChart = CreateChart()
        ' The chart docks with Fill, so it takes up the whole client area of the centre panel
        ' whatever width and height it was created with.
        PanelCenter.ClientArea.Controls.Add(DataChart)
	    ' From here on, each control is paired with exactly one handler. Adding a control means
	    ' adding a handler and a line here, after the chart exists.
	    AddHandler btnResetZoom.Click, AddressOf btnResetZoom_Click
	    AddHandler utbAngleMin.ValueChanged, AddressOf utbAngleMin_ValueChanged
	    AddHandler utbAngleMax.ValueChanged, AddressOf utbAngleMax_ValueChanged
	    AddHandler utbAngleInterval.ValueChanged, AddressOf utbAngleInterval_ValueChanged
	    AddHandler utbAngleOffset.ValueChanged, AddressOf utbAngleOffset_ValueChanged
	    AddHandler utbAngleCrossingValue.ValueChanged, AddressOf utbAngleCrossingValue_ValueChanged
	    AddHandler chkAngleInvertedAxis.CheckedChanged, AddressOf chkAngleInvertedAxis_CheckedChanged
	    AddHandler utbRadiusMin.ValueChanged, AddressOf utbRadiusMin_ValueChanged
	    AddHandler utbRadiusMax.ValueChanged, AddressOf utbRadiusMax_ValueChanged
	    AddHandler utbRadiusInterval.ValueChanged, AddressOf utbRadiusInterval_ValueChanged
	    AddHandler utbRadiusExtent.ValueChanged, AddressOf utbRadiusExtent_ValueChanged
	    AddHandler utbRadiusInnerExtent.ValueChanged, AddressOf utbRadiusInnerExtent_ValueChanged
	    AddHandler utbRadiusCrossingValue.ValueChanged, AddressOf utbRadiusCrossingValue_ValueChanged
        ' The handler name is spelled chkRadiusInverstedAxis; the control name is spelled
        ' chkRadiusInvertedAxis.
        AddHandler chkRadiusInvertedAxis.CheckedChanged, AddressOf chkRadiusInverstedAxis_CheckedChanged
    End Sub

    ''' <summary>
    ''' The chart allows zoom in both directions, so this button brings it back to the full,
    ''' unzoomed view.
    ''' </summary>
    Private Sub btnResetZoom_Click(sender As Object, e As EventArgs)
	Dim chart As Infragistics.Win.DataVisualization.UltraDataChart = DataChart
        If Not chart Is Nothing Then
            ' The Nothing check only skips the call if the button is clicked before a chart has
            ' been stored.
            chart.ResetZoom()
        End If
    End Sub

    ''' <summary>
    ''' Axes(0) is the angle axis only because CreateChart adds angleAxis before radiusAxis. If that
    ''' order changes, TryCast returns Nothing and this handler silently does nothing.
    ''' </summary>
    Private Sub utbAngleMin_ValueChanged(sender As Object, e As EventArgs)
        Dim axis As Infragistics.Win.DataVisualization.NumericAngleAxis = TryCast(DataChart.Axes(0), Infragistics.Win.DataVisualization.NumericAngleAxis)
        If Not axis Is Nothing Then
            axis.MinimumValue = utbAngleMin.Value
            ' The label is the localized resource text, then " = ", then the raw slider value, for
            ' example the Min text followed by " = 0" at start-up.
            lblAngleMin.Text = String.Format("{0} = {1}", My.Resources.Resources.Min, utbAngleMin.Value)
        End If
    End Sub

    Private Sub utbAngleMax_ValueChanged(sender As Object, e As EventArgs)
        Dim axis As Infragistics.Win.DataVisualization.NumericAngleAxis = TryCast(DataChart.Axes(0), Infragistics.Win.DataVisualization.NumericAngleAxis)
        If Not axis Is Nothing Then
            ' The slider runs from 180 to 600 and the minimum slider from 0 to 90, so the sliders
            ' can never set a maximum below the minimum.
            axis.MaximumValue = utbAngleMax.Value
            lblAngleMax.Text = String.Format("{0} = {1}", My.Resources.Resources.Max, utbAngleMax.Value)
        End If
    End Sub

    Private Sub utbAngleInterval_ValueChanged(sender As Object, e As EventArgs)
        Dim axis As Infragistics.Win.DataVisualization.NumericAngleAxis = TryCast(DataChart.Axes(0), Infragistics.Win.DataVisualization.NumericAngleAxis)
        If Not axis Is Nothing Then
            ' The interval slider runs from 15 to 90 in steps marked every 15, so the angle axis
            ' always gets a positive interval.
            axis.Interval = utbAngleInterval.Value
            lblAngleInterval.Text = String.Format("{0} = {1}", My.Resources.Resources.Interval, utbAngleInterval.Value)
        End If
    End Sub

    Private Sub utbAngleOffset_ValueChanged(sender As Object, e As EventArgs)
        Dim axis As NumericAngleAxis = TryCast(DataChart.Axes(0), NumericAngleAxis)
        If axis IsNot Nothing Then
            ' The offset slider covers 0 to 360, a full turn, and starts at 0 so the chart opens
            ' with no rotation.
            axis.StartAngleOffset = utbAngleOffset.Value
            lblAngleOffset.Text = String.Format("{0} = {1}", My.Resources.Resources.AngleOffset, utbAngleOffset.Value)
        End If
    End Sub

    Private Sub utbAngleCrossingValue_ValueChanged(sender As Object, e As EventArgs)
        Dim axis As NumericAngleAxis = TryCast(DataChart.Axes(0), NumericAngleAxis)
        If axis IsNot Nothing Then
            ' The crossing value is converted with CDbl before it is written to the axis. The
            ' label below shows the slider value unconverted.
            axis.CrossingValue = CDbl(utbAngleCrossingValue.Value)
            lblAngleCrossingValue.Text = String.Format("{0} = {1}", My.Resources.Resources.CrossingValue, utbAngleCrossingValue.Value)
        End If
    End Sub

    Private Sub chkAngleInvertedAxis_CheckedChanged(sender As Object, e As EventArgs)
        Dim axis As NumericAngleAxis = TryCast(DataChart.Axes(0), NumericAngleAxis)
        If axis IsNot Nothing Then
            ' No label follows the check box, so only the axis changes.
            axis.IsInverted = chkAngleInvertedAxis.Checked
        End If
    End Sub

    Private Sub utbRadiusMin_ValueChanged(sender As Object, e As EventArgs)
        ' Axes(1) is the radius axis because it is the second axis CreateChart adds.
        Dim axis As NumericRadiusAxis = TryCast(DataChart.Axes(1), NumericRadiusAxis)
        If Not axis Is Nothing Then
            axis.MinimumValue = utbRadiusMin.Value
            lblRadiusMin.Text = String.Format("{0} = {1}", My.Resources.Resources.Min, utbRadiusMin.Value)
        End If
    End Sub

    Private Sub utbRadiusMax_ValueChanged(sender As Object, e As EventArgs)
        Dim axis As NumericRadiusAxis = TryCast(DataChart.Axes(1), NumericRadiusAxis)
        If Not axis Is Nothing Then
            ' The range of 100 to 120 lies above the range of 0 to 50 for the minimum slider, so
            ' the radius minimum always stays below the maximum.
            axis.MaximumValue = utbRadiusMax.Value
            lblRadiusMax.Text = String.Format("{0} = {1}", My.Resources.Resources.Max, utbRadiusMax.Value)
        End If
    End Sub

    Private Sub utbRadiusInterval_ValueChanged(sender As Object, e As EventArgs)
        Dim axis As NumericRadiusAxis = TryCast(DataChart.Axes(1), NumericRadiusAxis)
        If Not axis Is Nothing Then
            axis.Interval = utbRadiusInterval.Value
            lblRadiusInterval.Text = String.Format("{0} = {1}", My.Resources.Resources.Interval, utbRadiusInterval.Value)
        End If
    End Sub

    Private Sub utbRadiusExtent_ValueChanged(sender As Object, e As EventArgs)
        Dim axis As NumericRadiusAxis = TryCast(DataChart.Axes(1), NumericRadiusAxis)
        If Not axis Is Nothing Then
            ' The slider works in tenths. Its range of 5 to 10 becomes a scale of 0.5 to 1.0; the
            ' default 7 gives 7 / 10 = 0.7. VB's / on integers returns a Double, so no fraction is
            ' lost.
            Dim lRadiusExtent As Double = utbRadiusExtent.Value / 10
            axis.RadiusExtentScale = lRadiusExtent
            ' The label shows the scaled value, for example 0.7, so it matches what the axis
            ' receives and not the raw slider position.
            lblRadiusExtent.Text = String.Format("{0} = {1}", My.Resources.Resources.RadiusExtent, lRadiusExtent)
        End If
    End Sub

    Private Sub utbRadiusInnerExtent_ValueChanged(sender As Object, e As EventArgs)
        Dim axis As NumericRadiusAxis = TryCast(DataChart.Axes(1), NumericRadiusAxis)
        If Not axis Is Nothing Then
            ' Same tenths scaling: the range of 0 to 5 becomes 0.0 to 0.5, and the default 2 gives
            ' 0.2. That stays below the outer scale's smallest value of 0.5.
            Dim lRadiusInnerExtent As Double = utbRadiusInnerExtent.Value / 10
            axis.InnerRadiusExtentScale = lRadiusInnerExtent
            lblRadiusInnerExtent.Text = String.Format("{0} = {1}", My.Resources.Resources.RadiusInnerExtent, lRadiusInnerExtent)
        End If
    End Sub

    Private Sub utbRadiusCrossingValue_ValueChanged(sender As Object, e As EventArgs)
        Dim axis As NumericRadiusAxis = TryCast(DataChart.Axes(1), NumericRadiusAxis)
        If Not axis Is Nothing Then
            ' The radius crossing slider spans 0 to 600, the same upper bound as the angle maximum
            ' slider.
            axis.CrossingValue = CDbl(utbRadiusCrossingValue.Value)
            lblRadiusCrossingValue.Text = String.Format("{0} = {1}", My.Resources.Resources.CrossingValue, utbRadiusCrossingValue.Value)
        End If
    End Sub

    Private Sub chkRadiusInverstedAxis_CheckedChanged(sender As Object, e As EventArgs)
        Dim axis As NumericRadiusAxis = TryCast(DataChart.Axes(1), NumericRadiusAxis)
        If Not axis Is Nothing Then
            axis.IsInverted = chkRadiusInvertedAxis.Checked
        End If
    End Sub

    ' Initialize settings controls.
    Public Sub InitializeForm()

        ' Set sample title in FormStyleSettings.Caption property to eliminate flicker in MDI applications.
		ultraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        'Set forms icon images
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        ' The description, code-viewer file paths and title all come from localized resources, so
        ' changing the text means editing the resource file, not this code.
        sampleInfo.SampleDescription = My.Resources.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewerTitle

        ' Set fonts.
        btnResetZoom.Font = New Font(FontFamily.GenericSansSerif, 10)

        ' Initialize slider settings.
        utbAngleMin.MinValue = 0
        ' For each slider below, the limits are set before Value so the start value falls inside
        ' the range. Major and minor tick frequencies are equal, so each slider shows one tick
        ' spacing.
        utbAngleMin.MaxValue = 90
        utbAngleMin.Value = 0
        utbAngleMin.TickmarkSettingsMajor.Frequency = 30
        utbAngleMin.TickmarkSettingsMinor.Frequency = 30

        lblAngleMin.Text = String.Format("{0} = {1}", My.Resources.Resources.Min, utbAngleMin.Value)

        utbAngleMax.MinValue = 180
        utbAngleMax.MaxValue = 600
        ' A start value of 480 exceeds one full turn of 360, and the angle data's AngleMax of 500
        ' lies inside this slider's range.
        utbAngleMax.Value = 480
        utbAngleMax.TickmarkSettingsMajor.Frequency = 60
        utbAngleMax.TickmarkSettingsMinor.Frequency = 60

        lblAngleMax.Text = String.Format("{0} = {1}", My.Resources.Resources.Max, utbAngleMax.Value)

        utbAngleInterval.MinValue = 15
        utbAngleInterval.MaxValue = 90
        utbAngleInterval.Value = 30
        utbAngleInterval.TickmarkSettingsMajor.Frequency = 15
        utbAngleInterval.TickmarkSettingsMinor.Frequency = 15

        lblAngleInterval.Text = String.Format("{0} = {1}", My.Resources.Resources.Interval, utbAngleInterval.Value)

        utbAngleOffset.MinValue = 0
        utbAngleOffset.MaxValue = 360
        utbAngleOffset.Value = 0
        utbAngleOffset.TickmarkSettingsMajor.Frequency = 60
        utbAngleOffset.TickmarkSettingsMinor.Frequency = 60

        lblAngleOffset.Text = String.Format("{0} = {1}", My.Resources.Resources.AngleOffset, utbAngleOffset.Value)

        utbAngleCrossingValue.MinValue = 0
        utbAngleCrossingValue.MaxValue = 120
        utbAngleCrossingValue.Value = 0
        utbAngleCrossingValue.TickmarkSettingsMajor.Frequency = 30
        utbAngleCrossingValue.TickmarkSettingsMinor.Frequency = 30

        lblAngleCrossingValue.Text = String.Format("{0} = {1}", My.Resources.Resources.CrossingValue, utbAngleCrossingValue.Value)

        utbRadiusMin.MinValue = 0
        utbRadiusMin.MaxValue = 50
        utbRadiusMin.Value = 0
        utbRadiusMin.TickmarkSettingsMajor.Frequency = 10
        utbRadiusMin.TickmarkSettingsMinor.Frequency = 10

        lblRadiusMin.Text = String.Format("{0} = {1}", My.Resources.Resources.Min, utbRadiusMin.Value)

        utbRadiusMax.MinValue = 100
        utbRadiusMax.MaxValue = 120
        ' The radius maximum starts at the top of its range.
        utbRadiusMax.Value = 120
        utbRadiusMax.TickmarkSettingsMajor.Frequency = 5
        utbRadiusMax.TickmarkSettingsMinor.Frequency = 5

        lblRadiusMax.Text = String.Format("{0} = {1}", My.Resources.Resources.Max, utbRadiusMax.Value)

        utbRadiusInterval.MinValue = 20
        utbRadiusInterval.MaxValue = 60
        utbRadiusInterval.Value = 30
        utbRadiusInterval.TickmarkSettingsMajor.Frequency = 10
        utbRadiusInterval.TickmarkSettingsMinor.Frequency = 10

        lblRadiusInterval.Text = String.Format("{0} = {1}", My.Resources.Resources.Interval, utbRadiusInterval.Value)

        utbRadiusExtent.MinValue = 5
        utbRadiusExtent.MaxValue = 10
        utbRadiusExtent.Value = 7
        utbRadiusExtent.TickmarkSettingsMajor.Frequency = 1
        utbRadiusExtent.TickmarkSettingsMinor.Frequency = 1

        ' Same tenths scaling as the extent handler, done here for the starting label: 7 / 10 =
        ' 0.7.
        Dim lRadiusExtent As Double = utbRadiusExtent.Value / 10

        lblRadiusExtent.Text = String.Format("{0} = {1}", My.Resources.Resources.RadiusExtent, lRadiusExtent)


        utbRadiusInnerExtent.MinValue = 0
        utbRadiusInnerExtent.MaxValue = 5
        utbRadiusInnerExtent.Value = 2
        utbRadiusInnerExtent.TickmarkSettingsMajor.Frequency = 1
        utbRadiusInnerExtent.TickmarkSettingsMinor.Frequency = 1

        ' Starting label value: 2 / 10 = 0.2, matching the scale CreateChart sets on the axis.
        Dim lRadiusInnerExtent As Double = utbRadiusInnerExtent.Value / 10

        lblRadiusInnerExtent.Text = String.Format("{0} = {1}", My.Resources.Resources.RadiusInnerExtent, lRadiusInnerExtent)

        utbRadiusCrossingValue.MinValue = 0
        utbRadiusCrossingValue.MaxValue = 600
        ' The radius crossing value starts at its maximum of 600.
        utbRadiusCrossingValue.Value = 600
        utbRadiusCrossingValue.TickmarkSettingsMajor.Frequency = 100
        utbRadiusCrossingValue.TickmarkSettingsMinor.Frequency = 100

        lblRadiusCrossingValue.Text = String.Format("{0} = {1}", My.Resources.Resources.CrossingValue, utbRadiusCrossingValue.Value)

    End Sub

#End Region

#Region "CreateChart"

    ''' <summary>
    ''' Builds a fresh chart each time it is called. Every axis setting is read from the sliders at
    ''' call time, so the chart opens in the state the sliders show.
    ''' </summary>
    Public Function CreateChart() As Infragistics.Win.DataVisualization.UltraDataChart
        ' The width and height are replaced by the Fill dock as soon as the chart is placed in its
        ' panel.
        Dim chart As New Infragistics.Win.DataVisualization.UltraDataChart() With {.Width = 400, .Height = 200, .Dock = DockStyle.Fill}
        chart.BackColor = Color.White
        chart.PlotAreaBackground = New Infragistics.Win.DataVisualization.SolidColorBrush() With {.Color = Color.White}
        chart.VerticalZoomable = True
        ' Both zoom directions are on, which is what gives the reset-zoom button something to
        ' undo.
        chart.HorizontalZoomable = True

        'Angle Axis Settings
        Dim angleAxis As New Infragistics.Win.DataVisualization.NumericAngleAxis()
        angleAxis.MinimumValue = utbAngleMin.Value
        angleAxis.MaximumValue = utbAngleMax.Value
        angleAxis.Interval = utbAngleInterval.Value
        ' Unlike the handlers, this code does not touch IsInverted, so both axes start with
        ' whatever default the chart gives; the check boxes only set it when toggled.
        angleAxis.StartAngleOffset = utbAngleOffset.Value

        'Radial Axis Settings
        Dim radiusAxis As New Infragistics.Win.DataVisualization.NumericRadiusAxis()
        radiusAxis.MinimumValue = utbRadiusMin.Value
        radiusAxis.MaximumValue = utbRadiusMax.Value
        radiusAxis.Interval = utbRadiusInterval.Value

        ' The same divide-by-ten scaling the extent handlers use, so the first drawing matches the
        ' labels.
        radiusAxis.InnerRadiusExtentScale = utbRadiusInnerExtent.Value / 10
        radiusAxis.RadiusExtentScale = utbRadiusExtent.Value / 10

        ' Puts the radius axis labels in the InsideBottom position.
        radiusAxis.LabelLocation = Infragistics.Win.DataVisualization.AxisLabelsLocation.InsideBottom

        ' Settings for the data model of the second series added, with 36 data points.
        Dim angleRadiusDataSettings = New PolarDataSettings() With
            { _
        .DataPoints = 36, _
        .AngleStart = 0, _
        .AngleMin = 0, _
        .AngleMax = 500, _
        .AngleInterval = 10, _
        .RadiusStart = 80, _
        .RadiusMin = 80, _
        .RadiusInterval = 0 _
     }


        ' Each axis names the other as its crossing axis, so each crossing value is measured on
        ' the other axis. These links must be in place before the crossing values from the sliders
        ' mean anything.
        angleAxis.CrossingAxis = radiusAxis
        ' set crossing value
        angleAxis.CrossingValue = CDbl(utbAngleCrossingValue.Value)
        radiusAxis.CrossingAxis = angleAxis
        radiusAxis.CrossingValue = CDbl(utbRadiusCrossingValue.Value)
        Dim dataModel =
            New PolarDataModel() With { _
                .Settings = angleRadiusDataSettings _
            }
        ' Settings for the data model of series1, with 10 data points; unlike the first settings,
        ' it also sets RadiusMax.
        Dim angleRadiusDataSettings2 = New PolarDataSettings() With
            { _
        .DataPoints = 10, _
        .AngleStart = 420, _
        .AngleMin = 420, _
        .AngleMax = 450, _
        .AngleInterval = 0, _
        .RadiusStart = 0, _
        .RadiusMin = 0, _
        .RadiusMax = 200, _
        .RadiusInterval = 10 _
     }

        Dim dataModel2 =
            New PolarDataModel() With { _
                .Settings = angleRadiusDataSettings2 _
            }

        ' Create a PolarSplineSeries.
        Dim series1 As New Infragistics.Win.DataVisualization.PolarSplineSeries() With {.DataSource = dataModel2, .AngleAxis = angleAxis, .RadiusAxis = radiusAxis, .Thickness = 25.0R, .Opacity = 0.6}
        ' The series reads each item's Angle and Radius properties by name, so the items that
        ' PolarDataModel exposes must carry properties with exactly these names.
        series1.AngleMemberPath = "Angle"
        series1.RadiusMemberPath = "Radius"
        series1.MarkerType = MarkerType.Circle
        ' series1, which is fed by dataModel2, is added to chart.Series before series.
        chart.Series.Add(series1)

        Dim series = New Infragistics.Win.DataVisualization.PolarSplineSeries() With _
        { _
         .DataSource = dataModel, _
         .AngleAxis = angleAxis, _
         .RadiusAxis = radiusAxis, _
         .Thickness = 25.0R, _
         .Opacity = 0.6 _
        }
        series.AngleMemberPath = "Angle"
        series.RadiusMemberPath = "Radius"
        series.MarkerType = MarkerType.Circle
        ' Both series share the same two axes, so any handler change to an axis affects both
        ' curves at once.
        chart.Series.Add(series)

        ' Add the axis to the axes collection.
        chart.Axes.Add(angleAxis)
        ' Add the axis to the axes collection.
        chart.Axes.Add(radiusAxis)

        ' The axes were added angle first, then radius. The handlers depend on that order, because
        ' they look the axes up as Axes(0) and Axes(1).
        Return chart
    End Function

#End Region

End Class
