' Builds a themed sample window that shows three linear gauges with colored value bands and
' localized captions. The constructor loads an optional style library, creates the designer
' controls, and then fills captions from resources. The Load handler later configures each gauge
' with a height, a current value, a label formatter and three bands. The bands run back to back
' from 0 to 100, so every value in that span falls in some band.
Imports Infragistics.Extension
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.DataVisualization

Imports System
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class SampleForm

	''' <summary>
	''' Runs after the constructor has created the gauges through InitializeComponent, so they exist
	''' by the time they are used here.
	''' </summary>
	Private Sub SampleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		ultraLinearGauge1.Height = 80
		ultraLinearGauge1.Value = 40

		' Each label shows the tick value with a percent sign, so a value of 40 is drawn as 40%.
		' All three gauges get this same formatter.
		AddHandler ultraLinearGauge1.FormatLabel, Sub(s, args)
													  args.Label = String.Format("{0}%", args.Value)
												  End Sub

		' The bands share their boundaries (0-20, 20-35, 35-100). With Value 40, the first gauge's
		' value falls in the third band.
		Dim range1 As New LinearGraphRange()
		range1.Brush = New SolidColorBrush(ColorTranslator.FromHtml("#FDB881"))
		range1.StartValue = 0
		range1.EndValue = 20
		ultraLinearGauge1.Ranges.Add(range1)
		Dim range2 As New LinearGraphRange()
		range2.Brush = New SolidColorBrush(ColorTranslator.FromHtml("#F18B36"))
		range2.StartValue = 20
		range2.EndValue = 35
		ultraLinearGauge1.Ranges.Add(range2)
		Dim range3 As New LinearGraphRange()
		range3.Brush = New SolidColorBrush(ColorTranslator.FromHtml("#D2660D"))
		range3.StartValue = 35
		range3.EndValue = 100
		ultraLinearGauge1.Ranges.Add(range3)

		ultraLinearGauge2.Height = 80
		ultraLinearGauge2.Value = 35
        ' These fractional extents place the labels and ticks for this gauge only. The first gauge
        ' leaves them unset here.
        ultraLinearGauge2.LabelExtent = 0.76
        ultraLinearGauge2.TickStartExtent = 0.5
        ultraLinearGauge2.MinorTickEndExtent = 0.54
        ultraLinearGauge2.MinorTickStartExtent = 0.65


		AddHandler ultraLinearGauge2.FormatLabel, Sub(s, args)
													  args.Label = String.Format("{0}%", args.Value)
												  End Sub


		Dim range4 As New LinearGraphRange()
		range4.Brush = New SolidColorBrush(ColorTranslator.FromHtml("#ABD652"))
		range4.StartValue = 0
		range4.EndValue = 45
		ultraLinearGauge2.Ranges.Add(range4)
		Dim range5 As New LinearGraphRange()
		range5.Brush = New SolidColorBrush(ColorTranslator.FromHtml("#739F19"))
		range5.StartValue = 45
		range5.EndValue = 65
		ultraLinearGauge2.Ranges.Add(range5)
		Dim range6 As New LinearGraphRange()
		range6.Brush = New SolidColorBrush(ColorTranslator.FromHtml("#527211"))
		range6.StartValue = 65
		range6.EndValue = 100
		ultraLinearGauge2.Ranges.Add(range6)

		ultraLinearGauge3.Height = 80
		ultraLinearGauge3.Value = 25
        ultraLinearGauge3.LabelExtent = 0.76

		ultraLinearGauge3.TickBrush = New SolidColorBrush(ColorTranslator.FromHtml("#F79646"))
		ultraLinearGauge3.MinorTickBrush = New SolidColorBrush(ColorTranslator.FromHtml("#F79646"))
        ultraLinearGauge3.FontBrush = New SolidColorBrush(ColorTranslator.FromHtml("#11719A"))
        ultraLinearGauge3.TicksPreTerminal = 10
        ultraLinearGauge3.TicksPostInitial = 10
        ultraLinearGauge3.LabelsPostInitial = 20
        ultraLinearGauge3.LabelsPreTerminal = 20
		AddHandler ultraLinearGauge3.FormatLabel, Sub(s, args)
													  args.Label = String.Format("{0}%", args.Value)
												  End Sub


		' Unlike the bands of the other two gauges, these three bands get no brush.
		Dim range7 As New LinearGraphRange()
		range7.StartValue = 0
		range7.EndValue = 10
		ultraLinearGauge3.Ranges.Add(range7)
		Dim range8 As New LinearGraphRange()
		range8.StartValue = 10
		range8.EndValue = 35
		ultraLinearGauge3.Ranges.Add(range8)
		Dim range9 As New LinearGraphRange()
		range9.StartValue = 35
		range9.EndValue = 100
		ultraLinearGauge3.Ranges.Add(range9)
	End Sub

    Public Sub New()
        'Set Theme
        Using _theme As IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If _theme IsNot Nothing Then
                StyleManager.Load(_theme)
            End If
        End Using

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Set the rest of form attributes here.
        InitializeForm()
    End Sub

#Region "Form Properties"
    ''' <summary>
    ''' Must run after InitializeComponent, because it writes text into controls that call creates.
    ''' The explorer bar groups are looked up by key, so "Fat", "Carbs" and "Protein" must match the
    ''' designer's group keys.
    ''' </summary>
    Public Sub InitializeForm()
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        System.Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, Nothing, Nothing)
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath

		ultraExplorerBar1.Groups("Fat").Text = My.Resources.SamplesBrowser.strFatScale
		ultraExplorerBar1.Groups("Carbs").Text = My.Resources.SamplesBrowser.strCarbScale
		ultraExplorerBar1.Groups("Protein").Text = My.Resources.SamplesBrowser.strProteinScale

		lblHealthyEating.Text = My.Resources.SamplesBrowser.SampleCaption
		lblSampleInfo.Text = My.Resources.SamplesBrowser.SampleInformation

    End Sub

#End Region ' Form Properties

End Class
