' Sets up a themed sample form, fills its sample-info panel, and shows a category chart of energy
' use with callouts on countries whose renewable share is above a quarter. The constructor loads
' any stored theme before building the controls, then sets captions and code-viewer paths. On
' Load, the chart is given the data and a callout list built from the same data, whose item
' properties are named by the member paths.
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.AppStyling
Imports System.IO
Imports Infragistics.Extension

Public Class SampleForm

	#Region "Private Methods"

	Private Sub SampleForm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
		Dim EnergyData As New EnergyUse()


        ultraCategoryChart1.DataSource = EnergyData
        ultraCategoryChart1.CalloutsVisible = True
        ' Callouts come from the same EnergyUse instance, so each callout's Index lines up with
        ' that country's category position.
        ultraCategoryChart1.CalloutsDataSource = New CalloutEnergyData(EnergyData)
        ultraCategoryChart1.CalloutsContentMemberPath = "Content"
        ultraCategoryChart1.CalloutsLabelMemberPath = "Content"
        ' X is the category index and Y the renewable value, so each callout sits on its country's
        ' point.
        ultraCategoryChart1.CalloutsXMemberPath = "Index"
		ultraCategoryChart1.CalloutsYMemberPath = "YValue"

	End Sub

	#End Region ' Private Methods

	#Region "Public Methods"

    Public Sub New()
        ' When no theme resource is found the stream is Nothing and the default styling stays.
        Using steam As Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' if there is a resource loaded for key
            If steam IsNot Nothing Then
                ' attempt to load the theme if one was previously stored on the storage reference
                StyleManager.Load(steam)
            End If
        End Using
        InitializeComponent()
        InitializeForm()
    End Sub

    Public Sub InitializeForm()
        ' Set the caption of the form
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        ' Load form icons using FormManager
        FormManager.LoadImagesFor(Me, SplitterTop, Nothing, Nothing)

        'Populate the properties of the sample info control
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription


        sampleInfo.SampleTitle = My.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
	End Sub

	#End Region ' Public Methods

    Public Class CalloutEnergyData
		Inherits List(Of CalloutDataItem)

        Public Sub New(ByVal energyData As EnergyUse)
            Dim i = 0
            For Each Country As CountryUse In energyData
                ' For example, 30 renewable of 100 total gives 0.3 and gets a callout, while
                ' exactly 25 of 100 does not.
                If Country.ReNewable / Country.Total > 0.25 Then
                    Add(New CalloutDataItem() With {.Reference = Country, .Index = i, .YValue = Country.ReNewable, .Content = "High renewable energy in " & Country.Country})
                End If
                ' The counter advances for every country, not only the ones given a callout, so
                ' Index stays the category position.
                i = i + 1
            Next
        End Sub

	End Class

    Public Class CalloutDataItem
        Public Property Reference() As CountryUse
        Public Property Index() As Integer
        Public Property YValue() As Double
        Public Property Content() As String
    End Class
End Class
