Imports Infragistics.Extension
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Extension.Models

Imports Infragistics.Win.AppStyling
Imports System.IO


Partial Public Class SamplesForm


    Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler cboLabelsPosition.SelectedIndexChanged, AddressOf cboLabelsPosition_SelectedIndexChanged
        AddHandler rbText.CheckedChanged, AddressOf rb_CheckedChanged
        AddHandler rbValues.CheckedChanged, AddressOf rb_CheckedChanged
        AddHandler rbPercent.CheckedChanged, AddressOf rb_CheckedChanged

    End Sub

    Private Sub SamplesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load the Theme
        Using themeStream As Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' With no theme resource, the default styling stays.
            If themeStream IsNot Nothing Then StyleManager.Load(themeStream)
        End Using

        'Intialize the form
        Me.InitializeForm()

        ' Must exist before CreatePieChart, which binds the chart's DataSource to this
        ' collection.
        data = New FinancialDataCollection()

        ' The chart must be created before the combo box and radio buttons are set below,
        ' because their change handlers only act when PieChart is not Nothing.
        PieChart = CreatePieChart()

        'USER INTERACTION: change labels position
        cboLabelsPosition.DataSource = System.Enum.GetValues(GetType(LabelsPosition))
        ' The items are the boxed enum values from the DataSource, so an enum value matches
        ' directly.
        cboLabelsPosition.SelectedItem = LabelsPosition.BestFit

        ' Raises rb_CheckedChanged, so the chart starts with text labels.
        rbText.Checked = True

        'add the pie chart to the panel
        PanelCenter.ClientArea.Controls.Add(Me.PieChart)


    End Sub

    Private Sub cboLabelsPosition_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)

        ' Handlers are attached in the constructor, but PieChart is only assigned in Load, so
        ' events raised before then are ignored.
        If Me.PieChart IsNot Nothing Then
            'USER INTERACTION: Change the location of the labels
            Me.PieChart.LabelsPosition = DirectCast(Me.cboLabelsPosition.SelectedItem, LabelsPosition)
        End If

    End Sub

    Private Sub PieChart_SliceClick(ByVal sender As Object, ByVal e As SliceClickEventArgs)
        'USER INTERACTION: Explode & Unexplode the clicked slices
        e.IsExploded = Not e.IsExploded
    End Sub

    ''' <summary>
    ''' When rbText is checked, neither branch runs and the default label text from
    ''' LabelMemberPath is kept.
    ''' </summary>
    Private Sub PieChart_FormatLabel(ByVal sender As Object, ByVal e As FormatLabelEventArgs)
        'Customize Labels according to the selected RadioButton
        If rbPercent.Checked = True Then
            'Display Percentage Labels
            e.Label = e.PercentValue.ToString("p2")

        ElseIf rbValues.Checked = True Then
            'Display Spending Values Labels
            Dim dataPoint = TryCast(e.Item, FinancialDataPoint)
            ' Items that are not FinancialDataPoint keep their default label.
            If dataPoint IsNot Nothing Then
                e.Label = dataPoint.Spending.ToString("n")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Switching options raises CheckedChanged on both the unchecked and the newly checked
    ''' button, so this runs twice per choice.
    ''' </summary>
    Private Sub rb_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Me.PieChart IsNot Nothing Then
            'USER INTERACTION: display Labels as percentage, values or texts
            Me.PieChart.StyleUpdated()
        End If
    End Sub

    Public Sub InitializeForm()
        'Set Form Caption
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        'Set Panels Background Images
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        'Intialize SampleInfo controls
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath


        'Set Control Fonts
        Me.lblLabelsPosition.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)
        Me.lblLabelsDisplayed.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)
        Me.lblLabelsPosition.Text = My.Resources.Resources.LabelsPosition
        Me.lblLabelsDisplayed.Text = My.Resources.Resources.LabelsDisplayed

    End Sub

#Region " Chart Creation "

    Protected PieChart As UltraPieChart = Nothing
    Private data As FinancialDataCollection = Nothing

    Private Function CreatePieChart() As UltraPieChart
        Dim chart As New UltraPieChart()
        chart.Width = 400
        chart.Height = 200
        ' Fill sizes the chart to PanelCenter, so Width and Height above are only its size
        ' before it is added.
        chart.Dock = DockStyle.Fill

        'set background color
        chart.BackColor = System.Drawing.Color.White

        chart.DataSource = data

        'USER INERACTION: The slice label property is bound to the category
        chart.LabelMemberPath = "Label"

        'USER INERACTION: The slice value property is bound to the amount
        chart.ValueMemberPath = "Spending"

        'USER INTERACTION: Displays the slice label in the default tooltip
        chart.LabelExtent = 20
        chart.ShowDefaultTooltip = True

        'USER INERACTION: Allow slice explosion
        chart.AllowSliceExplosion = True
        chart.RadiusFactor = 0.5
        chart.LeaderLineVisibility = Infragistics.Portable.Components.UI.Visibility.Visible

        'USER INERACTION: Exploded slices will automatically adjust to this list.
        chart.ExplodedSlices = New IndexCollection From {0, 1, 2}

        AddHandler chart.SliceClick, AddressOf PieChart_SliceClick
        AddHandler chart.FormatLabel, AddressOf PieChart_FormatLabel

        'set up the legend
        Dim legend As LegendBase = New UltraItemLegend()
        ' Clearing first keeps a single legend in the panel if the chart is rebuilt.
        pnlLegend.Controls.Clear()
        pnlLegend.Controls.Add(legend)
        chart.Legend = legend

        Return chart
    End Function

#End Region

End Class
