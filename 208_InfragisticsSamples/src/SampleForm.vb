' Loads an embedded theme, builds the form, then binds two category charts to separate collections
' from one view model. A combo box lists every CategoryChartType, and each selection change
' applies that type to both charts so they stay in step. The theme is loaded before
' InitializeComponent, so it is in place when the designer-created controls are built.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinForm
Imports Infragistics.Win.DataVisualization
Imports System.Windows.Forms

Public Class SampleForm

#Region "Constructor"

    Public Sub New()

        Using sThemeFile As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' When the theme resource is not found, GetTheme yields Nothing and the form keeps its
            ' default styling; the Using block disposes the stream either way.
            If sThemeFile IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(sThemeFile)
            End If
        End Using

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeForm()

    End Sub

#End Region

#Region "Private Members"

    Private Sub SampleForm_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
    Handles MyBase.Load

        ' One view model instance supplies both collections, so each chart shows a different data
        ' set.
        Dim viewModel As New VariedCollectionViewModel
        Me.ultraCategoryChart1.DataSource = viewModel.LargeSixDataPtCollection
        Me.ultraCategoryChart2.DataSource = viewModel.CompoundCollection

        Me.cboChartType.DataSource = [Enum].GetValues(GetType(CategoryChartType))
        ' Area is the initial selection in the combo.
        Me.cboChartType.Value = CategoryChartType.Area

    End Sub

    Private Sub cboChartType_SelectionChanged( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
    Handles cboChartType.SelectionChanged

        ' The combo's Value holds an enum value from the bound list, so CType converts it back to
        ' CategoryChartType before it is given to both charts.
        Dim selChartType As CategoryChartType = CType(Me.cboChartType.Value, CategoryChartType)

        Me.ultraCategoryChart1.ChartType = selChartType
        Me.ultraCategoryChart2.ChartType = selChartType

    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Runs after InitializeComponent, because it uses designer-created controls such as
    ''' UltraFormManager1 and sampleInfo.
    ''' </summary>
    Public Sub InitializeForm()

        ' Set the caption of the form
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        ' Sample Chooser will set the image for the explorer bar if property images are available
        Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        ' Initialize the sample info control
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        ' Both the C# and VB code file paths are passed to the sample info control.
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub

#End Region

End Class
