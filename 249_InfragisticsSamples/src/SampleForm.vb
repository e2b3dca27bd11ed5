Imports System.IO
Imports Infragistics.Win.DataVisualization

Partial Public Class SampleForm
    Inherits System.Windows.Forms.Form


    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim revenues As RevenueByDate = New RevenueByDate()

        Me.UltraCategoryChart1.DataSource = revenues

    End Sub

    Private Sub utbXAxisLength_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbXAxisLength.ValueChanged
        ' Slider runs up to 20 (designer MaxValue) and starts at 5; its whole-number value is
        ' assigned straight to the chart's tick length.
        Me.UltraCategoryChart1.XAxisTickLength = utbXAxisLength.Value
    End Sub
    Private Sub utbXAxisThickness_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbXAxisThickness.ValueChanged
        ' Thickness slider is capped at 5 and starts at 3, matching the chart's designer thickness
        ' of 3.
        Me.UltraCategoryChart1.XAxisTickStrokeThickness = utbXAxisThickness.Value
    End Sub
    Private Sub ucpXAxisColor_ColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ucpXAxisColor.ColorChanged
        Me.UltraCategoryChart1.XAxisTickStroke = ucpXAxisColor.Color
    End Sub

    Private Sub utbYAxisLength_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbYAxisLength.ValueChanged
        ' Starts at 5, the same as the chart's designer YAxisTickLength, so the slider and chart
        ' agree at startup.
        Me.UltraCategoryChart1.YAxisTickLength = utbYAxisLength.Value
    End Sub
    Private Sub utbYAxisThickness_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbYAxisThickness.ValueChanged
        Me.UltraCategoryChart1.YAxisTickStrokeThickness = utbYAxisThickness.Value
    End Sub
    Private Sub ucpYAxisColor_ColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ucpYAxisColor.ColorChanged
        Me.UltraCategoryChart1.YAxisTickStroke = ucpYAxisColor.Color
    End Sub

#Region " Constructor "

    Public Sub New()

        ' Load the theme or style for the application.
        Using theme As System.IO.Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' A missing theme resource returns Nothing; the form then keeps the default look instead
            ' of failing.
            If theme IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(theme)
            End If
        End Using

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        'This function intializes form and loads required images for this project
        Me.InitializeForm()
    End Sub

#End Region

#Region " Initialize Form "
    ' All the initializations for this form are in this function
    Public Sub InitializeForm()
        ' Add the descriptive title of the sample.
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        ' Add the descriptive text of the sample.
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription

        ' Set the settings for the code viewer.
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        ' The designer sets these paths to Nothing; they are only filled in here.
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub
#End Region


End Class
