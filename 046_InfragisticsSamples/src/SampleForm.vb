Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Controls.Barcodes
Imports Infragistics.Win.UltraWinEditors
Public Class SampleForm

#Region " Class member variables "
	''' <summary>
	''' Plain digit strings of 11 or 12 digits, shared by every type other than Expanded.
	''' </summary>
	Private _limitedData = New List(Of String) From {
		"021598745624",
		"01609709898",
		"01318654398",
		"02198456624",
		"01926709988",
		"025159759524",
		"16969635089"
	}

	''' <summary>
	''' Used only for Expanded; entries carry application identifiers in parentheses.
	''' </summary>
	Private _expandedData = New List(Of String) From {
		"(00)193745682315478569",
		"(30)65487315(11)100518",
		"(21)4R6A8S1D32A1E5AS3",
		"(403)S321GS6D5F3AA",
		"(8008)65897458265",
		"(97)SD32F1GS6",
		"(423)345(7001)321656"
	}

#End Region ' Class member variables

#Region " Constructor "

	''' <summary>
	''' Creates a new instance of the <see cref="SampleForm"/> class.
	''' </summary>
	Public Sub New()
		' When the theme resource is not found, the form keeps its default look.
		Using themeStream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			If themeStream IsNot Nothing Then
				Infragistics.Win.AppStyling.StyleManager.Load(themeStream)
			End If
		End Using

		' This call is required by the designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		InitializeForm()
	End Sub

#End Region ' Constructor

#Region " Methods "

	''' <summary>
	''' Applies the caption, splitter images and sample information texts.
	''' </summary>
	Public Sub InitializeForm()
		UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
		System.Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
		sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
		sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
		sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
		sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
	End Sub

#End Region ' Methods

#Region "Event Handlers"

	''' <summary>
	''' Event handler for the Form Load event.
	''' </summary>
	''' <param name="sender">The source of the event.</param>
	''' <param name="e">A <see cref="EventArgs"/> instance containing the event data.</param>
	Private Sub SampleForm_Load(sender As Object, e As EventArgs) Handles Me.Load
		cboCodeType.DataSource = [Enum].GetValues(GetType(GS1CodeType))
		' Setting the value raises cboCodeType_ValueChanged, which first fills cboData, so the
		' data list stays empty until the form loads.
		cboCodeType.Value = GS1CodeType.GS1DataBarExpanded
	End Sub

	''' <summary>
	''' Updates the barcode data when the combo box value changes.
	''' </summary>
	''' <param name="sender">The source of the event.</param>
	''' <param name="e">A <see cref="EventArgs"/> instance containing the event data.</param>
	Private Sub cboData_ValueChanged(sender As Object, e As EventArgs) Handles cboData.ValueChanged
		Barcode.Data = cboData.Value
	End Sub

	''' <summary>
	''' Handles changes to the combo box.
	''' </summary>
	''' <param name="sender">The source of the event.</param>
	''' <param name="e">A <see cref="EventArgs"/> instance containing the event data.</param>
	Private Sub cboCodeType_ValueChanged(sender As Object, e As EventArgs) Handles cboCodeType.ValueChanged
		Dim newCodeType = CType(cboCodeType.Value, GS1CodeType)

		Barcode.CodeType = newCodeType

		Dim strlist As List(Of String) = Nothing

		' limited vs expanded
		If (newCodeType = GS1CodeType.GS1DataBarExpanded) Then
			strlist = _expandedData
		Else
			strlist = _limitedData
		End If

		' Every type other than Expanded shares one list, so switching between two such types
		' keeps the chosen sample instead of jumping back to the first.
		If cboData.DataSource IsNot strlist Then
			cboData.DataSource = strlist
			' Choosing the first entry raises cboData_ValueChanged, which passes data that
			' suits the new type to the barcode.
			cboData.Value = strlist(0)
		End If
	End Sub

#End Region ' Event Handlers

End Class
