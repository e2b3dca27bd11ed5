' Loads a visual theme from an embedded resource before the designer builds the controls, then
' fills the title, sample description and code-viewer paths from resource strings. When the form
' loads, it sets up a linear gauge spanning -20 to 60 and adds four coloured ranges that meet end
' to end. Each range's outer edge is thicker than the last, so together they form a wedge.
Imports Infragistics.Win.DataVisualization

Public Class SampleForm

    Public Sub New()

        ' Follow Theme
        Using theme As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' GetTheme can return Nothing, for example when the resource is missing; the form then
            ' keeps its default styling.
            If Not theme Is Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(theme)
            End If
        End Using

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeForm()
    End Sub

    ''' <summary>
    ''' Every control touched here is created by InitializeComponent, so this must run after it, as
    ''' the constructor does.
    ''' </summary>
    Public Sub InitializeForm()
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Nothing, Nothing)
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
        Me.lblLocationTemp.Text = My.Resources.SamplesBrowser.SampleDescriptionInfo
        Me.lblSampleInfo.Text = My.Resources.SamplesBrowser.SampleInfo
    End Sub

    ''' <summary>
    ''' With MinimumValue -20, MaximumValue 60 and Interval 10, the 80-unit span gives 8 major
    ''' intervals labelled -20, -10 up to 60; the Value of 58 falls inside the last range, 40 to 60.
    ''' </summary>
    Private Sub SampleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '' ScaleBrush to Transparent
        ultraLinearGauge1.ScaleBrush = New SolidColorBrush(Color.Transparent)

        '' Minimum Value of guage to -20
        ultraLinearGauge1.MinimumValue = -20
        '' Maximum Value of guage to 60
        ultraLinearGauge1.MaximumValue = 60
        '' Major Interval of Gauge to 10
        ultraLinearGauge1.Interval = 10
        '' Current Value
        ultraLinearGauge1.Value = 58

        '' Tick End Extent
        ultraLinearGauge1.TickEndExtent = 0.2
        '' Minor Tick End Extent
        ultraLinearGauge1.MinorTickEndExtent = 0.15

        '''''''''''''''''''''''''''''''''''
        Dim range1 As Infragistics.Win.DataVisualization.LinearGraphRange = New LinearGraphRange()
        '' StartValue
        range1.StartValue = -20
        '' EndValue
        range1.EndValue = 0
        range1.Name = My.Resources.SamplesBrowser.SaharaDesert_Cold
        '' Range 1 Brush
        range1.Brush = New SolidColorBrush(ColorTranslator.FromHtml("#2788B1"))
        '' Thickness of the ranges
        range1.OuterStartExtent = 0.2
        ' Each range's OuterEndExtent equals the next range's OuterStartExtent (0.3, 0.4, 0.5), so
        ' the band thickens steadily from 0.2 at -20 to 0.6 at 60 with no step between ranges.
        range1.OuterEndExtent = 0.3

        ' The ranges adjoin at 0, 20 and 40, with no gap or overlap; if the gauge minimum or
        ' maximum changes, these start and end values must change too or parts of the scale are
        ' left uncovered.
        ultraLinearGauge1.Ranges.Add(range1)

        '''''''''''''''''''''''''''''''''''
        Dim range2 As Infragistics.Win.DataVisualization.LinearGraphRange = New LinearGraphRange()
        '' StartValue
        range2.StartValue = 0
        '' EndValue
        range2.EndValue = 20
        range2.Name = My.Resources.SamplesBrowser.SaharaDesert_Mild
        '' Range 2 Brush
        range2.Brush = New SolidColorBrush(ColorTranslator.FromHtml("#A4BA29"))
        '' Thickness of the ranges
        range2.OuterStartExtent = 0.3
        range2.OuterEndExtent = 0.4

        ultraLinearGauge1.Ranges.Add(range2)

        '''''''''''''''''''''''''''''''''''
        Dim range3 As Infragistics.Win.DataVisualization.LinearGraphRange = New LinearGraphRange()
        '' StartValue
        range3.StartValue = 20
        '' EndValue
        range3.EndValue = 40
        range3.Name = My.Resources.SamplesBrowser.SaharaDesert_Warm
        '' Range 3 Brush
        range3.Brush = New SolidColorBrush(ColorTranslator.FromHtml("#FDBD48"))
        '' Thickness of the ranges
        range3.OuterStartExtent = 0.4
        range3.OuterEndExtent = 0.5

        ultraLinearGauge1.Ranges.Add(range3)

        '''''''''''''''''''''''''''''''''''
        Dim range4 As Infragistics.Win.DataVisualization.LinearGraphRange = New LinearGraphRange()
        '' StartValue
        range4.StartValue = 40
        '' EndValue
        range4.EndValue = 60
        range4.Name = My.Resources.SamplesBrowser.SaharaDesert_Hot
        '' Range 4 Brush
        range4.Brush = New SolidColorBrush(ColorTranslator.FromHtml("#D3404B"))
        '' Thickness of the ranges
        range4.OuterStartExtent = 0.5
        range4.OuterEndExtent = 0.6

        ' This last range ends exactly at the gauge maximum of 60, so all four ranges together
        ' cover the whole scale from -20.
        ultraLinearGauge1.Ranges.Add(range4)

    End Sub

End Class
