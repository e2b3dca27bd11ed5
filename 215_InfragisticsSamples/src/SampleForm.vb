' Builds a window that charts generated stock high/low ranges as a range column series and lets
' the user try the chart's zoom and pan interactions. Load applies the theme, fills the option
' controls through InitializeForm, builds the chart with CreateChart, and only then attaches the
' control handlers, so the handlers it adds always have a chart to work on. Combo boxes map their
' item text onto the chart's default interaction and modifier keys. Check boxes turn zooming on or
' off per direction, sliders set the window scale in thousandths, and the arrow buttons nudge the
' window position. The _isUpdating flag lets the resize handler copy the chart's current scale
' into the sliders without their handlers pushing it back to the chart.
Imports System
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.AppStyling
Imports System.Collections.Generic
Imports System.ComponentModel
Imports Infragistics.Extension.Models

Public Class SampleForm
    ''' <summary>
    ''' Stays Nothing until SampleForm_Load assigns the result of CreateChart, so code that runs
    ''' before that point must not touch it.
    ''' </summary>
    Protected DataChart As Infragistics.Win.DataVisualization.UltraDataChart
    Protected CategoryData As Infragistics.Extension.Models.CategoryDataSample
    ''' <summary>
    ''' Set only while MainPanel_Resize writes the sliders, so the slider handlers can tell a
    ''' programmatic change from a user drag.
    ''' </summary>
    Private _isUpdating As Boolean

    Public Sub New()
        'This calls is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' The Load handler is attached here, so theme loading, control setup and chart creation
        ' all wait until the form is about to be shown.
        AddHandler Me.Load, New System.EventHandler(AddressOf SampleForm_Load)
    End Sub

    Private Sub SampleForm_Load(sender As Object, e As EventArgs)

        ' Load the theme for this sample.
        Using stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' GetTheme can hand back Nothing; the theme is then skipped and the default styling
            ' stays, while Using still disposes any stream it returned.
            If (stream IsNot Nothing) Then
                StyleManager.Load(stream)
            End If
        End Using

        ' Runs before the chart exists and before the handlers below are attached, so the initial
        ' combo and slider values it sets do not reach the chart.
        InitializeForm()

        Dim year = DateTime.Now.Year

        ' Generate stock data on the fly.
        Dim data = DataStockSample.Generate(New DataStockSettings(year - 2, year, TimeSpan.FromDays(30)) With {.PriceStart = 10000, .PriceVariance = 1000})
        Me.DataChart = CreateChart(data)
        Me.PanelCenter.ClientArea.Controls.Add(Me.DataChart)
        ' Zero in both directions puts the view window at the top-left corner of the plot.
        Me.DataChart.WindowPositionVertical = 0
        Me.DataChart.WindowPositionHorizontal = 0

        AddHandler MainPanel.Resize, New System.EventHandler(AddressOf MainPanel_Resize)

        AddHandler cmbDefault.ValueChanged, New System.EventHandler(AddressOf cmbDefault_ValueChanged)
        AddHandler cmbPanModifier.ValueChanged, New System.EventHandler(AddressOf cmbPanModifier_ValueChanged)
        AddHandler cmbZoomModifier.ValueChanged, New System.EventHandler(AddressOf cmbZoomModifier_ValueChanged)
        AddHandler chkVerticalZoom.CheckedChanged, New System.EventHandler(AddressOf chkVerticalZoom_CheckedChanged)
        AddHandler chkHorizontalZoom.CheckedChanged, New System.EventHandler(AddressOf chkHorizontalZoom_CheckedChanged)
        AddHandler utbVerticalZoom.ValueChanged, New System.EventHandler(AddressOf utbVerticalZoom_ValueChanged)
        AddHandler utbHorizontalZoom.ValueChanged, New System.EventHandler(AddressOf utbHorizontalZoom_ValueChanged)
        ' All five navigation buttons share one handler, which picks the action from the clicked
        ' button's Tag.
        AddHandler btnLeft.Click, New System.EventHandler(AddressOf OnButtonNavigation_Click)
        AddHandler btnTop.Click, New System.EventHandler(AddressOf OnButtonNavigation_Click)
        AddHandler btnRight.Click, New System.EventHandler(AddressOf OnButtonNavigation_Click)
        AddHandler btnDown.Click, New System.EventHandler(AddressOf OnButtonNavigation_Click)
        AddHandler btnCenter.Click, New System.EventHandler(AddressOf OnButtonNavigation_Click)

    End Sub

    Private Sub MainPanel_Resize(sender As Object, e As EventArgs)
        ' Raised before the assignments so that the ValueChanged events they fire are ignored by
        ' the slider handlers.
        Me._isUpdating = True

        ' The sliders hold the window scale in thousandths (1000 is the whole plot).
        Me.utbHorizontalZoom.Value = CInt(Me.DataChart.WindowScaleHorizontal * 1000)
        Me.utbVerticalZoom.Value = CInt(Me.DataChart.WindowScaleVertical * 1000)
        ' Cleared afterwards, so later slider moves reach the chart again.
        Me._isUpdating = False

    End Sub

    ''' <summary>
    ''' The item text is parsed as an InteractionState name, ignoring case, and assigned last, so
    ''' the parsed name decides the final value.
    ''' </summary>
    Private Sub cmbDefault_ValueChanged(sender As Object, e As EventArgs)
        Me.DataChart.DefaultInteraction = CType(cmbDefault.SelectedIndex, InteractionState)
        If (DataChart IsNot Nothing) Then
            Me.DataChart.DefaultInteraction = CType(System.[Enum].Parse(GetType(InteractionState), cmbDefault.Text, True), InteractionState)
        End If
    End Sub

    Private Sub cmbPanModifier_ValueChanged(sender As Object, e As EventArgs)
        Me.DataChart.PanModifier = CType(cmbPanModifier.SelectedIndex, Infragistics.Win.DataVisualization.ModifierKeys)
        If (DataChart IsNot Nothing) Then
            Me.DataChart.PanModifier = CType(System.[Enum].Parse(GetType(Infragistics.Win.DataVisualization.ModifierKeys), cmbPanModifier.Text, True), Infragistics.Win.DataVisualization.ModifierKeys)
        End If
    End Sub

    Private Sub cmbZoomModifier_ValueChanged(sender As Object, e As EventArgs)
        Me.DataChart.DragModifier = CType(cmbZoomModifier.SelectedIndex, Infragistics.Win.DataVisualization.ModifierKeys)
        If (DataChart IsNot Nothing) Then
            Me.DataChart.DragModifier = CType(System.[Enum].Parse(GetType(Infragistics.Win.DataVisualization.ModifierKeys), cmbZoomModifier.Text, True), Infragistics.Win.DataVisualization.ModifierKeys)
        End If
    End Sub

    ''' <summary>
    ''' Hiding the slider and its label along with disabling zoom keeps the vertical scale from
    ''' being changed while that direction is off.
    ''' </summary>
    Private Sub chkVerticalZoom_CheckedChanged(sender As Object, e As EventArgs)
        Me.DataChart.VerticalZoomable = chkVerticalZoom.Checked
        Me.utbVerticalZoom.Visible = chkVerticalZoom.Checked
        Me.lblVerticalZoomCount.Visible = chkVerticalZoom.Checked
    End Sub

    Private Sub chkHorizontalZoom_CheckedChanged(sender As Object, e As EventArgs)
        Me.DataChart.HorizontalZoomable = chkHorizontalZoom.Checked
        Me.utbHorizontalZoom.Visible = chkHorizontalZoom.Checked
        Me.lblHorizontalZoomCount.Visible = chkHorizontalZoom.Checked
    End Sub

    ''' <summary>
    ''' A slider value of 250 becomes a window scale of 0.25 and label text 0.25; the slider's
    ''' minimum of 1 keeps the scale at 0.001 or above.
    ''' </summary>
    Private Sub utbVerticalZoom_ValueChanged(sender As Object, e As EventArgs)
        If Not Me._isUpdating Then
            Me.DataChart.WindowScaleVertical = CDbl(utbVerticalZoom.Value) / 1000
            Me.lblVerticalZoomCount.Text = (CDbl(utbVerticalZoom.Value) / 1000).ToString()
        End If
    End Sub

    Private Sub utbHorizontalZoom_ValueChanged(sender As Object, e As EventArgs)
        If Not Me._isUpdating Then
            Me.DataChart.WindowScaleHorizontal = CDbl(utbHorizontalZoom.Value) / 1000
            Me.lblHorizontalZoomCount.Text = (CDbl(utbHorizontalZoom.Value) / 1000).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Pan steps are 0.05 of the plot per click: from a vertical position of 0.2, north gives 0.15
    ''' and south gives 0.25.
    ''' </summary>
    Private Sub OnButtonNavigation_Click(sender As Object, e As EventArgs)
        Dim toCheck = Me.DataChart.WindowPositionVertical.ToString()
        Dim clickedButton As UltraButton = TryCast(sender, UltraButton)
        If clickedButton IsNot Nothing Then
            Dim btnTag As String = clickedButton.Tag.ToString()
            ' Tags that match no case do nothing, and a sender that is not an UltraButton is
            ' ignored.
            Select Case btnTag
                Case "FitWindowButton"
                    ' A window rectangle of 0, 0, 1, 1 shows the whole plot, which is scale 1 and
                    ' so slider value 1000 in both directions.
                    Me.DataChart.WindowRect = New Win.DataVisualization.Rectangle(0, 0, 1, 1)
                    utbVerticalZoom.Value = 1000
                    utbHorizontalZoom.Value = 1000
                    ' The labels are written here as well, because each slider handler only
                    ' updates its own label.
                    Me.lblVerticalZoomCount.Text = (CDbl(utbVerticalZoom.Value) / 1000).ToString()
                    Me.lblHorizontalZoomCount.Text = (CDbl(utbHorizontalZoom.Value) / 1000).ToString()
                    Exit Select
                Case "PanNorthButton"
                    Me.DataChart.WindowPositionVertical -= 0.05
                    Exit Select
                Case "PanSouthButton"
                    Me.DataChart.WindowPositionVertical += 0.05
                    Exit Select
                Case "PanWestButton"
                    Me.DataChart.WindowPositionHorizontal -= 0.05
                    Exit Select
                Case "PanEastButton"
                    Me.DataChart.WindowPositionHorizontal += 0.05
                    Exit Select
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Category labels show the item's date as year, month and day when the item is a
    ''' DataStockPoint; for any other item the label info's own text is used.
    ''' </summary>
    Private Function OnAxisXFormatLabel(info As AxisLabelInfo) As String
        Dim tag As String = ""
        Dim paystock = TryCast(info.Item, DataStockPoint)
        If (paystock IsNot Nothing) Then
            ' The slash in the format is the culture's date separator, so the exact characters
            ' shown depend on the current culture.
            tag = paystock.[Date].ToString("yyyy/MM/dd")
        Else
            tag = info.ToString()
        End If
        Return tag
    End Function

    ''' <summary>
    ''' Numeric labels are shown as currency with no decimals.
    ''' </summary>
    Private Function OnAxisYFormatLabel(info As AxisLabelInfo) As String
        Dim tag As String = ""
        Dim speed As Double = info.Value
        ' For example, 10500.7 rounds to 10,501 with the current culture's currency symbol.
        tag = String.Format("{0:c0}", speed)
        Return tag
    End Function

    ''' <summary>
    ''' Sets the caption, the info panel text and the arrow images, then fills the combos and sets
    ''' up the sliders and fonts.
    ''' </summary>
    Public Sub InitializeForm()

        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        Me.LoadImagesFor(Me.SplitterTop, Me.SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath

        Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        Me.btnLeft.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("ArrowLeft.png")
        Me.btnTop.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("ArrowUp.png")
        Me.btnRight.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("ArrowRight.png")
        Me.btnDown.Appearance.Image = Infragistics.Extension.ResourceManager.GetImage("ArrowDown.png")

        ' The item texts must match the enum member names exactly, apart from case, because the
        ' combo handlers parse them with Enum.Parse.
        Me.cmbDefault.Items.Add("DragZoom")
        Me.cmbDefault.Items.Add("DragPan")
        Me.cmbDefault.Items.Add("None")
        Me.cmbDefault.SelectedIndex = 0

        Me.cmbPanModifier.Items.Add("Control")
        Me.cmbPanModifier.Items.Add("Alt")
        Me.cmbPanModifier.Items.Add("Shift")
        Me.cmbPanModifier.Items.Add("None")
        Me.cmbPanModifier.SelectedIndex = 0

        Me.cmbZoomModifier.Items.Add("Control")
        Me.cmbZoomModifier.Items.Add("Alt")
        Me.cmbZoomModifier.Items.Add("Shift")
        Me.cmbZoomModifier.Items.Add("None")
        ' Index 2 selects Shift.
        Me.cmbZoomModifier.SelectedIndex = 2

        ' The range runs from 1 to 1000 thousandths, so the smallest scale is 0.001 and the
        ' largest is the whole plot.
        Me.utbVerticalZoom.MinValue = 1
        Me.utbVerticalZoom.MaxValue = 1000
        Me.utbVerticalZoom.Value = 1000

        ' The label is set directly because the slider handler is not attached yet.
        Me.lblVerticalZoomCount.Text = (CDbl(utbVerticalZoom.Value) / 1000).ToString()

        Me.utbHorizontalZoom.MinValue = 1
        Me.utbHorizontalZoom.MaxValue = 1000
        Me.utbHorizontalZoom.Value = 1000

        Me.lblHorizontalZoomCount.Text = (CDbl(utbHorizontalZoom.Value) / 1000).ToString()

        Me.btnCenter.Font = New Font(FontFamily.GenericSansSerif, 18)


        Me.gbxInteractions.Font = New Font(FontFamily.GenericSansSerif, 10)

        Me.chkVerticalZoom.Font = New Font(FontFamily.GenericSansSerif, 10)
        Me.chkHorizontalZoom.Font = New Font(FontFamily.GenericSansSerif, 10)

    End Sub
    ''' <summary>
    ''' Builds an unattached chart with a category date axis, a numeric price axis and a range
    ''' column series, all bound to the same data.
    ''' </summary>
    Public Function CreateChart(data As IEnumerable) As Infragistics.Win.DataVisualization.UltraDataChart
        Dim chart As New Infragistics.Win.DataVisualization.UltraDataChart()

        ' not all visual aspects (like tooltips) may work as expected unless 
        ' a backcolor is specified.
        chart.BackColor = Color.White
        chart.PlotAreaBackground = New SolidColorBrush() With {
            .Color = Color.White
        }
        chart.Dock = DockStyle.Fill
        chart.Width = 400
        chart.Height = 200

        chart.DefaultAxisMajorStroke = Nothing
        chart.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        chart.Subtitle = My.Resources.StockVolume

        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        ' The axis and the series share one data source, so each category slot lines up with one
        ' data item.
        Dim xAxis As New CategoryXAxis() With {
            .Label = "Date",
            .LabelFontSize = 12.0,
            .LabelExtent = 30.0,
            .DataSource = data,
            .LabelLocation = AxisLabelsLocation.OutsideBottom
        }
        ' Each axis's label text comes from the form's own formatter instead of the default text.
        AddHandler xAxis.FormatLabel, New AxisFormatLabelHandler(AddressOf OnAxisXFormatLabel)
        xAxis.Interval = 10
        Dim yAxis As New NumericYAxis() With {
            .LabelFontSize = 12.0,
            .LabelHorizontalAlignment = Infragistics.Portable.Components.UI.HorizontalAlignment.Right
        }
        AddHandler yAxis.FormatLabel, New AxisFormatLabelHandler(AddressOf OnAxisYFormatLabel)

        ' Each column spans from an item's Low property to its High property, so the items in data
        ' must expose both names.
        Dim series As New RangeColumnSeries() With {
            .DataSource = data,
            .HighMemberPath = "High",
            .LowMemberPath = "Low",
            .XAxis = xAxis,
            .YAxis = yAxis,
            .IsHighlightingEnabled = True,
            .IsTransitionInEnabled = False
        }

        ' Both axes are added to the chart along with the series that refers to them.
        chart.Axes.Add(xAxis)
        chart.Axes.Add(yAxis)
        chart.Series.Add(series)
        Return chart
    End Function
End Class
