' Applies an optional theme, builds the controls, then fills caption, images and sample text from
' resources; choosing an entry in the combo copies its value into the barcode's data.
Imports System.IO

Public Class SampleForm

    Private Sub SampleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Needs at least one item in the combo, otherwise setting index 0 throws.
        Me.cboData.SelectedIndex = 0
    End Sub

    Private Sub cboData_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboData.ValueChanged
        Me.Barcode.Data = CType(Me.cboData.Value, String)
    End Sub

    Public Sub New()
        MyBase.New()
        ' Loaded before InitializeComponent so the controls are built with the style; a missing
        ' theme leaves the default look.
        Using style As Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If style IsNot Nothing Then Win.AppStyling.StyleManager.Load(style)
        End Using
        InitializeComponent()
        InitializeForm()
    End Sub

    Public Sub InitializeForm()
        'set the form caption from resource.
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        'load style image resources for the form
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.CodeViewer

        'Set the file path to the CodeViewer Files.
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
    End Sub

End Class
