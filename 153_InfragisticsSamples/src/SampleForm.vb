Imports System.Drawing
Imports Infragistics.Win
Imports Infragistics.Win.DataVisualization

Imports System.Collections.Generic
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors

Partial Public Class SampleForm
	Inherits System.Windows.Forms.Form
	#Region "Sample Specific Code"

	' this list will serve as a storage for width to height ratio of barcodes contained in _Barcodes list
	' it keeps a value for each barcode (i.e. barcode with index 2 in _Barcodes list will have the information about 
	' its default width to height form stored at index 2 in _WidthToHeightRatios)
	Private _WidthToHeightRatios As List(Of Double)

	Public ReadOnly Property BarCode() As GridBarcodeBase
		Get
			' Nothing only while cboType has no value; otherwise the selected index picks the
			' barcode from _Barcodes.
			Return If(cboType.Value Is Nothing, Nothing, DirectCast(_Barcodes(cboType.SelectedIndex), GridBarcodeBase))
		End Get
	End Property

	''' <summary>
	''' Ratios are stored as percentages: a default ratio of 2.5 becomes 250, matching the
	''' integer trackbar scale.
	''' </summary>
	Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
           ' initialize list of ratios
           _WidthToHeightRatios = New List(Of Double)()

           ' for each barcode in _Barcodes list
           For Each barcodeItem As GridBarcodeBase In _Barcodes
               ' add its width to height ratio to the _WidthToHeightRatios list (it is not actual ratio,
               ' it is the percentage value that represents it, thus it is multiplied by 100)
               _WidthToHeightRatios.Add(barcodeItem.WidthToHeightRatio * 100)
           Next

           'get values for cboBarsFillMode
           cboBarsFillMode.DataSource = [Enum].GetValues(GetType(BarsFillMode))
           cboBarsFillMode.Value = BarsFillMode.[Default]
           ' Must come after the ratio list is built, because selecting index 0 raises
           ' cboType_ValueChanged, which reads _WidthToHeightRatios and shows the first barcode.
           cboType.SelectedIndex = 0
       End Sub

       Private Sub cboType_EditorSpinButtonClick(ByVal sender As Object,
                                                 ByVal e As SpinButtonClickEventArgs) Handles cboType.EditorSpinButtonClick
           Select Case e.ButtonType
               Case SpinButtonItem.PreviousItem
                   ' Wraps from the first item to the last.
                   cboType.SelectedIndex = If(cboType.SelectedIndex = 0, cboType.Items.Count - 1,
                                              cboType.SelectedIndex - 1)
               Case SpinButtonItem.NextItem
                   ' Wraps past the last item: with 9 items, index 8 goes to 0.
                   cboType.SelectedIndex = (cboType.SelectedIndex + 1) Mod cboType.Items.Count
               Case Else
           End Select

       End Sub

       Private Sub cboType_ValueChanged(ByVal sender As Object,
                                        ByVal e As EventArgs) Handles cboType.ValueChanged
           ' clear the barcode container and add currently selected barcode
           BarcodeContainer.Controls.Clear()
           ' Only one barcode is shown at a time. The same instance is re-added on each
           ' selection, so properties set on it earlier stay with it.
           BarcodeContainer.Controls.Add(BarCode)

           If TypeOf BarcodeContainer.Controls(0) Is UltraQRCodeBarcode Then
               ' make QR code barcode square
               tbRatio.MinValue = 100
               tbRatio.MaxValue = 100
               tbRatio.Value = 100
               ' The QR code is held at a ratio of exactly 1.00, so the trackbar is locked at
               ' 100.
               tbRatio.Enabled = False

               lblRatioValue.Text = String.Format("{0:n}", 1)
           Else
               ' The trackbar holds hundredths: 54 becomes 0.54.
               BarCode.XDimension = tbXDimension.Value/100

               ' set the x dimension related data on form
               lblXDimensionValue.Text = (tbXDimension.Value/100).ToString()

               ' get the width to height ratio from the list for the currently selected barcode
               Dim pWidthToHeightRatio As Double = _WidthToHeightRatios(cboType.SelectedIndex)

               ' set the ratio range to interval [pWidthToHeightRatio - 5, pWidthToHeightRatio + 5]
               tbRatio.MinValue = CInt(If((pWidthToHeightRatio - 500) > 0, (pWidthToHeightRatio - 500), 93))
               ' Bounds are in hundredths of the ratio, so 500 is 5.0. A ratio of 3 is stored as
               ' 300, giving 93 to 800, i.e. 0.93 to 8.00. The floor of 93 applies whenever the
               ' stored value is 500 or less.
               tbRatio.MaxValue = CInt(pWidthToHeightRatio + 500)

               ' set the current ratio
               tbRatio.Value = CInt(pWidthToHeightRatio)
               ' Re-enables the trackbar after a QR code selection disabled it.
               tbRatio.Enabled = True

               ' set ratio value related data on the form
               lblRatioValue.Text = String.Format("{0:n}", pWidthToHeightRatio/100)
           End If


       End Sub

       Private Sub cboBarsFillMode_ValueChanged(ByVal sender As Object,
                                                ByVal e As EventArgs) Handles cboBarsFillMode.ValueChanged
           ' BarCode is Nothing until a type is selected, and Load sets this combo before it sets
           ' cboType.
           If BarCode IsNot Nothing Then
               BarCode.BarsFillMode = CInt(cboBarsFillMode.Value)
           End If
       End Sub

       ''' <summary>
       ''' The trackbar holds hundredths: 250 means a ratio of 2.50.
       ''' </summary>
       Private Sub tbRatio_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbRatio.ValueChanged
           ' get the current value of trackbar that represents the ratio
           Dim pRatio As Double = tbRatio.Value/100

           ' set current ratio
           If BarCode IsNot Nothing Then
               BarCode.WidthToHeightRatio = pRatio
           End If
           ' set the ratio value on the form
           lblRatioValue.Text = String.Format("{0:n}", pRatio)
       End Sub

       ''' <summary>
       ''' The trackbar range 54 to 80 maps to an X dimension of 0.54 to 0.80.
       ''' </summary>
       Private Sub tbXDimension_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
           Handles tbXDimension.ValueChanged
           ' get the current value of trackbar that represents the x dimension
           Dim pXDimension As Double = tbXDimension.Value/100

           ' set current x dimension
           If BarCode IsNot Nothing Then
               BarCode.XDimension = pXDimension
           End If

           ' set the x dimension on the form
           lblXDimensionValue.Text = String.Format("{0:n}", pXDimension)
       End Sub

       Public Sub New()
           ' list of all barcode types
           _Barcodes = New List(Of GridBarcodeBase)() From
               {
                   New UltraCode39Barcode() With {.Data = "CODE39", .Stretch = System.Windows.Media.Stretch.None, .Dock = DockStyle.Fill},
                   New UltraCode128Barcode() With {.Data = "Code 128", .Stretch = System.Windows.Media.Stretch.None, .Dock = DockStyle.Fill},
                   New UltraEanUpcBarcode() _
                       With {.CodeType = Infragistics.Controls.Barcodes.EanUpcCodeType.Ean13, .Data = "144178012098",
                             .Stretch = System.Windows.Media.Stretch.None, .Dock = DockStyle.Fill},
                   New _
                       UltraGs1DataBarBarcode() _
                       With {.CodeType = Infragistics.Controls.Barcodes.GS1CodeType.Standard, .Data = "01569063022",
                             .Stretch = System.Windows.Media.Stretch.None, .Dock = DockStyle.Fill},
                   New UltraIntelligentMailBarcode() _
                       With {.Data = "1212312345612345678912345", .Stretch = System.Windows.Media.Stretch.None, .Dock = DockStyle.Fill},
                   New UltraRoyalMailBarcode() With {.Data = "541321DSGAS32D1A6", .Stretch = System.Windows.Media.Stretch.None, .Dock = DockStyle.Fill},
                   New UltraInterleaved2Of5Barcode() With {.Data = "12345", .Stretch = System.Windows.Media.Stretch.None, .Dock = DockStyle.Fill},
                   New UltraPdf417Barcode() With {.Data = "PDF 417", .Stretch = System.Windows.Media.Stretch.None, .Dock = DockStyle.Fill},
                   New UltraQRCodeBarcode() With {.Data = "QR Code", .Stretch = System.Windows.Media.Stretch.None, .Dock = DockStyle.Fill}
               }

           ' Set the application style using StyleManager.Load before
           ' InitializeComponent.
           Dim pIsStyleThemeLoaded As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme _
               ("SampleBrowser.isl", Nothing)

           ' When no theme stream is returned, the default style is kept.
           If pIsStyleThemeLoaded IsNot Nothing Then
               Infragistics.Win.AppStyling.StyleManager.Load(pIsStyleThemeLoaded)
           End If

           InitializeComponent()
           'Initialize Localized Sample Information
           InitializeForm()
       End Sub

       ''' <summary>
       ''' Holds the List(Of GridBarcodeBase) built in New. Because it is typed Object, its
       ''' indexing and enumeration are late-bound. Its order must match cboType's items and
       ''' _WidthToHeightRatios, since all three share one index.
       ''' </summary>
       Private _Barcodes As Object

#Region "Initialize Form"

       ' Method to initialize sample with informations.
       Public Sub InitializeForm()

		' Runs after InitializeComponent so these resource strings replace the designer's
		' placeholder values.
		Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

		FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)
		sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
		sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
		sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
		sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
	End Sub
	#End Region
	#End Region
End Class
