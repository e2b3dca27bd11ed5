Public Class SampleForm

    Public Sub New()
        ' The theme is loaded before InitializeComponent so controls start out styled; with no
        ' stream the default look stays.
        Using themeStream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If themeStream IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(themeStream)
            End If
        End Using

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitializeForm()

    End Sub

    Public Sub InitializeForm()
        'Change the title just for the sample browser.                               
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        'Load the images to the form for scaling purposes                            
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        'Initialize the description and title of the sample                          
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.CodeViewer

        'Initialize the code viewer paths and whether codeviewer                     
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath

    End Sub

    Private Sub SampleForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The designer leaves the box checked, so this raises CheckedChanged and hides text on all
        ' six barcodes. Were the designer default unchecked, no event would fire and each barcode
        ' would keep its own ShowText.
        Me.chkShowText.Checked = False
    End Sub

    ''' <summary>
    ''' Any barcode added to the form must be set here too.
    ''' </summary>
    Private Sub chkShowText_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowText.CheckedChanged
        Dim IsChecked As Boolean = Me.chkShowText.Checked

        Me.ultraGs1DataBarBarcode1.ShowText = IsChecked
        Me.ultraCode128Barcode1.ShowText = IsChecked
        Me.ultraCode39Barcode1.ShowText = IsChecked
        Me.ultraEanUpcBarcode1.ShowText = IsChecked
        Me.ultraInterleaved2Of5Barcode1.ShowText = IsChecked
        Me.ultraRoyalMailBarcode1.ShowText = IsChecked
    End Sub
End Class
