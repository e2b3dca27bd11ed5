' Shows a pie chart bound to a financial data collection and lets the user tune its labels and
' leader lines through four editors. The constructor wires the editor events, but the chart only
' exists after Load runs, so every handler does nothing while PieChart is Nothing. Load applies
' the optional theme, sets captions, builds the data and chart, and pushes the editors' current
' values into the chart. It then fills the combos and finally places the chart in the center
' panel. Changing the labels position also shows or hides the leader-line editors.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.DataVisualization

Partial Public Class SamplesForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Stays Nothing until SamplesForm_Load calls CreatePieChart.
    ''' </summary>
    Protected PieChart As UltraPieChart = Nothing
    ''' <summary>
    ''' Must be assigned before CreatePieChart runs, because the chart binds to this instance as its
    ''' DataSource at creation.
    ''' </summary>
    Private data As Infragistics.Extension.Models.FinancialDataCollection = Nothing


    Public Sub New()
        ' This call is required by the designer. 
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AddHandler utbLabelExtent.ValueChanged, AddressOf utbLabelExtent_ValueChanged
        ' These handlers are attached before any chart exists, which is why each one checks
        ' PieChart for Nothing.
        AddHandler utbLeaderLineMargin.ValueChanged, AddressOf utbLeaderLineMargin_ValueChanged
        AddHandler cboLabelsPosition.SelectionChanged, AddressOf cboLabelsPosition_SelectionChanged
        AddHandler cboLeaderLineType.SelectionChanged, AddressOf cboLeaderLineType_SelectionChanged
    End Sub

    Private Sub SamplesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the StyleManager

        Using stream As System.IO.Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' The theme is optional, so a missing resource leaves the default styling.
            If stream IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(stream)
            End If
        End Using

        ' Initialize
        InitializeForm()
        ' The data is created before the chart so that the chart binds to a real collection.
        data = New Infragistics.Extension.Models.FinancialDataCollection
        PieChart = CreatePieChart()
        ' The handlers are called directly so the editors' starting values reach the new chart,
        ' since no value change has fired since it was created.
        utbLabelExtent_ValueChanged(utbLabelExtent, EventArgs.Empty)
        utbLeaderLineMargin_ValueChanged(utbLeaderLineMargin, EventArgs.Empty)
        cboLabelsPosition.DataSource = [Enum].GetValues(GetType(LabelsPosition))
        ' OutsideEnd is the only position under which ShowLeaderLineControls keeps the leader-line
        ' editors visible.
        cboLabelsPosition.Value = LabelsPosition.OutsideEnd
        cboLeaderLineType.DataSource = [Enum].GetValues(GetType(Infragistics.Win.DataVisualization.LeaderLineType))
        cboLeaderLineType.Value = Infragistics.Win.DataVisualization.LeaderLineType.Straight
        ' Add the pie chart to the form
        PanelCenter.ClientArea.Controls.Add(PieChart)
    End Sub


    Private Sub utbLeaderLineMargin_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Me.PieChart IsNot Nothing Then
            ' The editor value is converted to Double because the chart property is numeric.
            Me.PieChart.LeaderLineMargin = CDbl(utbLeaderLineMargin.Value)
        End If
    End Sub
    Private Sub utbLabelExtent_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Me.PieChart IsNot Nothing Then
            Me.PieChart.LabelExtent = CDbl(utbLabelExtent.Value)
        End If
    End Sub

    Private Sub cboLeaderLineType_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Me.PieChart IsNot Nothing Then
            Me.PieChart.LeaderLineType = CType(cboLeaderLineType.Value, LeaderLineType)
        End If
    End Sub
    Private Sub cboLabelsPosition_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Me.PieChart IsNot Nothing Then
            ' The new position goes to the chart first, then the visibility of the leader-line
            ' editors is updated to match.
            Dim newPosition As LabelsPosition = CType(cboLabelsPosition.Value, LabelsPosition)
            Me.PieChart.LabelsPosition = newPosition
            Me.ShowLeaderLineControls(newPosition)
        End If
    End Sub

    Public Sub InitializeForm()
        ' Sets the window caption, sample info and label texts from resources, and gives the four
        ' labels a 10-point sans-serif font.
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

        Me.lblLabelExtent.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)
        Me.lblLabelsPosition.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)
        Me.lblLeaderLineMargin.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)
        Me.lblLeaderLineType.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)

        Me.lblLabelExtent.Text = My.Resources.LabelExtent
        Me.lblLabelsPosition.Text = My.Resources.LabelsPosition
        Me.lblLeaderLineMargin.Text = My.Resources.LeaderLineMargin
        Me.lblLeaderLineType.Text = My.Resources.LeaderLineType
    End Sub

    Private Function CreatePieChart() As UltraPieChart
        Dim pieChart_1 As UltraPieChart = New UltraPieChart()
        pieChart_1.Width = 400
        pieChart_1.Height = 200
        ' Fill docking makes the chart size to the panel, so the width and height above only apply
        ' before it is added.
        pieChart_1.Dock = DockStyle.Fill
        pieChart_1.BackColor = Color.White
        pieChart_1.DataSource = data
        ' Slice names come from each item's Label property and slice sizes from its Spending
        ' property.
        pieChart_1.LabelMemberPath = "Label"
        pieChart_1.ValueMemberPath = "Spending"
        pieChart_1.ShowDefaultTooltip = True
        pieChart_1.AllowSliceExplosion = True
        pieChart_1.RadiusFactor = 0.5

        pieChart_1.LeaderLineVisibility = Infragistics.Portable.Components.UI.Visibility.Visible

        Dim le As LegendBase = New UltraItemLegend()
        ' Clearing the legend panel first ensures a repeat call never leaves more than one legend
        ' in it.
        pnlLegend.Controls.Clear()
        pnlLegend.Controls.Add(le)
        pieChart_1.Legend = le
        Return pieChart_1
    End Function

    Private Sub ShowLeaderLineControls(ByVal labelsPosition_1 As LabelsPosition)
        ' For example, any position other than OutsideEnd gives False and hides all four
        ' leader-line controls.
        Dim canShowLeaderLine As Boolean = labelsPosition_1 = Win.DataVisualization.LabelsPosition.OutsideEnd
        Me.lblLeaderLineMargin.Visible = canShowLeaderLine
        Me.lblLeaderLineType.Visible = canShowLeaderLine
        Me.utbLeaderLineMargin.Visible = canShowLeaderLine
        Me.cboLeaderLineType.Visible = canShowLeaderLine
    End Sub
End Class
