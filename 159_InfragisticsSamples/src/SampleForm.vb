' Builds a chart demo form whose side panels let the user restyle the Y and X axis labels of a
' category chart at run time. The constructor loads a style theme, creates the designer controls,
' and then fills the caption, images and sample details from resources. The Load handler binds a
' new WeatherData instance as the chart's data source. Each other handler copies one control's
' current value onto the matching chart property, so the chart holds all label state.
Imports Infragistics.Win.DataVisualization

Public Class SampleForm

    Public Sub New()

        ' This applies the theme before initializing the sample
        Using stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' When the theme resource returns Nothing, loading is skipped and the form keeps its
            ' default styling instead of failing.
            If stream IsNot Nothing Then
                Win.AppStyling.StyleManager.Load(stream)
            End If
        End Using

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeForm()

    End Sub
    ''' <summary>
    ''' This must run after InitializeComponent, because it reads UltraFormManager1, the splitters
    ''' and sampleInfo, which the designer creates.
    ''' </summary>
    Public Sub InitializeForm()
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        ' Set the sample information
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub

    Private Sub SampleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim source As WeatherData


        source = New WeatherData()

        ' The data is bound in Load rather than in the constructor, so the chart gets its data
        ' just before the form is first shown.
        UltraCategoryChart1.DataSource = source

    End Sub

#Region "YAxis Related Events"

    Private Sub chkYAxisShow_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkYAxisShow.CheckedChanged
        ' Checking the box sets Visible and unchecking it sets Collapsed, so the box works as a
        ' two-way toggle.
        If Me.chkYAxisShow.Checked = True Then
            UltraCategoryChart1.YAxisLabelVisibility = Infragistics.Portable.Components.UI.Visibility.Visible
        Else
            UltraCategoryChart1.YAxisLabelVisibility = Infragistics.Portable.Components.UI.Visibility.Collapsed
        End If
    End Sub

    Private Sub utbYAxisRotation_ValueChanged(sender As System.Object, e As System.EventArgs) Handles utbYAxisRotation.ValueChanged
        ' The track bar's Value is converted to Double to match the chart property, so a value of
        ' 45 becomes 45.0.
        UltraCategoryChart1.YAxisLabelAngle = CType(Me.utbYAxisRotation.Value, Double)
    End Sub

    Private Sub utbYAxisFontSize_ValueChanged(sender As System.Object, e As System.EventArgs) Handles utbYAxisFontSize.ValueChanged
        UltraCategoryChart1.YAxisLabelFontSize = CType(Me.utbYAxisFontSize.Value, Double)
    End Sub

    Private Sub utbYAxisMargin_ValueChanged(sender As System.Object, e As System.EventArgs) Handles utbYAxisMargin.ValueChanged
        ' One slider sets both the left and right margins, so a value of 5 puts 5 on each side.
        UltraCategoryChart1.YAxisLabelLeftMargin = CType(Me.utbYAxisMargin.Value, Double)
        UltraCategoryChart1.YAxisLabelRightMargin = CType(Me.utbYAxisMargin.Value, Double)
    End Sub

    Private Sub ucpYAxisColor_ColorChanged(sender As System.Object, e As System.EventArgs) Handles ucpYAxisColor.ColorChanged
        UltraCategoryChart1.YAxisLabelTextColor = Me.ucpYAxisColor.Color
    End Sub

#End Region

#Region "XAxis Related Events"

    Private Sub chkXAxisShow_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkXAxisShow.CheckedChanged
        If Me.chkXAxisShow.Checked = True Then
            UltraCategoryChart1.XAxisLabelVisibility = Infragistics.Portable.Components.UI.Visibility.Visible
        Else
            UltraCategoryChart1.XAxisLabelVisibility = Infragistics.Portable.Components.UI.Visibility.Collapsed
        End If
    End Sub

    Private Sub utbXAxisRotation_ValueChanged(sender As System.Object, e As System.EventArgs) Handles utbXAxisRotation.ValueChanged
        UltraCategoryChart1.XAxisLabelAngle = CType(Me.utbXAxisRotation.Value, Double)

    End Sub

    Private Sub utbXAxisFontSize_ValueChanged(sender As System.Object, e As System.EventArgs) Handles utbXAxisFontSize.ValueChanged
        UltraCategoryChart1.XAxisLabelFontSize = CType(Me.utbXAxisFontSize.Value, Double)
    End Sub

    Private Sub utbXAxisMargin_ValueChanged(sender As System.Object, e As System.EventArgs) Handles utbXAxisMargin.ValueChanged
        ' Like the Y axis margin, one value sets the top and bottom margins together.
        UltraCategoryChart1.XAxisLabelTopMargin = CType(Me.utbXAxisMargin.Value, Double)
        UltraCategoryChart1.XAxisLabelBottomMargin = CType(Me.utbXAxisMargin.Value, Double)
    End Sub

    Private Sub ucpXAxisColor_ColorChanged(sender As System.Object, e As System.EventArgs) Handles ucpXAxisColor.ColorChanged
        UltraCategoryChart1.XAxisLabelTextColor = Me.ucpXAxisColor.Color
    End Sub

#End Region

End Class
