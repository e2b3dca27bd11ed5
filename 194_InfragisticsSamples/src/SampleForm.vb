' Shows the WindData2010 records of a WindDataModel in a polar chart and lets the user switch the
' series type from a combo box. On Load the form applies a theme when one is found and fills in
' its labels and combo. It then builds the first chart with CreateChart and places it in the
' center panel. Only after that are the reset-zoom and combo handlers attached. DataSample is
' created once and shared by every chart, while DataChart always refers to the chart currently in
' the panel.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Extension.Models
Imports Infragistics.Win.DataVisualization
Imports System.IO
Imports System.Windows.Forms
Imports System.Drawing

Public Partial Class SampleForm
    Inherits Form

    #Region "Variables"

    ''' <summary>
    ''' Set in SampleForm_Load and replaced, after disposal, each time cmbSeriesTypes_ValueChanged
    ''' rebuilds the chart.
    ''' </summary>
    Protected DataChart As Infragistics.Win.DataVisualization.UltraDataChart

    ''' <summary>
    ''' Built once on Load and passed to every CreateChart call, so switching series type reuses the
    ''' same records.
    ''' </summary>
    Protected DataSample As Infragistics.Extension.Models.WindDataModel

    Protected DataProperties As Dictionary(Of String, String)

    #End Region

    #Region "Methods"

    ''' <summary>
    ''' Theme, resources and chart setup wait for the Load handler instead of running in the
    ''' constructor.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Load, AddressOf SampleForm_Load

    End Sub

    Private Sub SampleForm_Load(sender As Object, e As EventArgs)

        'Set theme (skinning)
        Dim theme As Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        ' GetTheme can return Nothing, in which case the default styling stays; the stream is
        ' disposed after StyleManager.Load has read it.
        If Not theme Is Nothing Then
            Infragistics.Win.AppStyling.StyleManager.Load(theme)
            theme.Dispose()
        End If

        ' InitializeForm sets SelectedIndex before the ValueChanged handler exists, so no rebuild
        ' runs then; the first chart is built explicitly below with the same type as item 0.
        Me.InitializeForm()
        Me.DataSample = New WindDataModel()
        Me.DataChart = Me.CreateChart(Me.DataSample, "PolarSplineAreaSeries")
        Me.PanelCenter.ClientArea.Controls.Add(Me.DataChart)

        AddHandler btnResetZoom.Click, AddressOf btnResetZoom_Click
        AddHandler cmbSeriesTypes.ValueChanged, AddressOf cmbSeriesTypes_ValueChanged

    End Sub

    ''' <summary>
    ''' DataChart is Nothing until Load has created it, hence the check.
    ''' </summary>
    Private Sub btnResetZoom_Click(sender As Object, e As EventArgs)

        If Not (Me.DataChart Is Nothing) Then
            Me.DataChart.ResetZoom()
        End If

    End Sub

    Private Sub cmbSeriesTypes_ValueChanged(sender As Object, e As EventArgs)

        ' TryCast gives Nothing if the sender is not an UltraComboEditor, and SelectedItem may be
        ' Nothing; in either case the current chart is kept.
        Dim c As UltraComboEditor = TryCast(sender, UltraComboEditor)

        If Not (c Is Nothing) AndAlso Not (c.SelectedItem Is Nothing) Then

            ' The old chart is removed from the panel before it is disposed, so the panel never
            ' holds a disposed control.
            If Me.PanelCenter.ClientArea.Controls.Count > 0 Then
                Me.PanelCenter.ClientArea.Controls.Clear()
            End If
            If Not (Me.DataChart Is Nothing) Then
                Me.DataChart.Dispose()
            End If

            ' DataValue is one of the strings added in InitializeForm, so it matches a Case label
            ' in CreateChart.
            Dim seriesType As String = c.SelectedItem.DataValue.ToString()
            Me.DataChart = Me.CreateChart(Me.DataSample, seriesType)
            Me.PanelCenter.ClientArea.Controls.Add(Me.DataChart)

        End If

    End Sub

    Sub InitializeForm()

        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        Me.lblSeriesTypes.Font = New Font(FontFamily.GenericSansSerif, 10.0F)
        Me.btnResetZoom.Font = New Font(FontFamily.GenericSansSerif, 10.0F)
        Me.cmbSeriesTypes.Items.Add("PolarSplineAreaSeries")
        ' Index 0 is selected right after the first item is added; the later Adds append behind it
        ' and leave the selection on PolarSplineAreaSeries.
        Me.cmbSeriesTypes.SelectedIndex = 0
        Me.cmbSeriesTypes.Items.Add("PolarSplineSeries")
        Me.cmbSeriesTypes.Items.Add("PolarLineSeries")
        Me.cmbSeriesTypes.Items.Add("PolarAreaSeries")
        Me.cmbSeriesTypes.Items.Add("PolarScatterSeries")

    End Sub

    ''' <summary>
    ''' Builds a new chart with new axes on each call, so charts never share axes. A seriesType
    ''' matching no Case gives a chart with axes but no series.
    ''' </summary>
    Function CreateChart(data As WindDataModel, seriesType As String) As UltraDataChart

        Dim newChart As UltraDataChart = New UltraDataChart() With {.Width = 400, .Height = 200, .Dock = DockStyle.Fill}
        newChart.BackColor = Color.White
        newChart.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}
        newChart.VerticalZoomable = True
        newChart.HorizontalZoomable = True

        Dim angleAxis As NumericAngleAxis = New NumericAngleAxis() With {.Interval = 25}

        Dim radAxis As NumericRadiusAxis = New NumericRadiusAxis() With {.LabelLocation = AxisLabelsLocation.InsideBottom}

        Select Case seriesType

            Case "PolarSplineAreaSeries"

                ' Each series maps Direction to the angle axis and Speed to the radius axis of the
                ' same WindData2010 source.
                Dim series As PolarSplineAreaSeries = New PolarSplineAreaSeries() With {.DataSource = data.WindData2010, .AngleAxis = angleAxis, .Thickness = 5, .AngleMemberPath = "Direction", .RadiusAxis = radAxis, .RadiusMemberPath = "Speed", .MarkerType = Win.DataVisualization.MarkerType.None}
                newChart.Series.Add(series)
                Exit Select

            Case "PolarSplineSeries"

                Dim series As PolarSplineSeries = New PolarSplineSeries() With {.DataSource = data.WindData2010, .AngleAxis = angleAxis, .Thickness = 5, .AngleMemberPath = "Direction", .RadiusAxis = radAxis, .RadiusMemberPath = "Speed", .MarkerType = Win.DataVisualization.MarkerType.None}
                newChart.Series.Add(series)
                Exit Select

            Case "PolarLineSeries"

                Dim Series As PolarLineSeries = New PolarLineSeries() With {.DataSource = data.WindData2010, .AngleAxis = angleAxis, .Thickness = 5, .AngleMemberPath = "Direction", .RadiusAxis = radAxis, .RadiusMemberPath = "Speed", .MarkerType = Win.DataVisualization.MarkerType.None}
                newChart.Series.Add(Series)
                Exit Select

            Case "PolarAreaSeries"

                Dim Series As PolarAreaSeries = New PolarAreaSeries() With {.DataSource = data.WindData2010, .AngleAxis = angleAxis, .Thickness = 5, .AngleMemberPath = "Direction", .RadiusAxis = radAxis, .RadiusMemberPath = "Speed", .MarkerType = Win.DataVisualization.MarkerType.None}
                newChart.Series.Add(Series)
                Exit Select

            Case "PolarScatterSeries"

                ' Unlike the other cases, no Thickness is set, and each point gets a circle
                ' marker.
                Dim Series As PolarScatterSeries = New PolarScatterSeries() With {.DataSource = data.WindData2010, .AngleAxis = angleAxis, .AngleMemberPath = "Direction", .RadiusAxis = radAxis, .RadiusMemberPath = "Speed", .MarkerType = Win.DataVisualization.MarkerType.Circle}
                newChart.Series.Add(Series)
                Exit Select

        End Select

        ' The series already reference these axes; they still have to be added to the chart's Axes
        ' collection.
        newChart.Axes.Add(angleAxis)
        newChart.Axes.Add(radAxis)

        Return newChart

    End Function

    #End Region

End Class
