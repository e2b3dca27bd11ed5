' Builds a demonstration form for the Barcode control. The constructor loads an application style
' library when one is found, creates the designer components, then sets the caption, the splitter
' images and the sample information. The cboData combo supplies the strings to encode; each value
' it selects is copied into Barcode.Data. Two check boxes set checksum generation and Extended
' mode, and Extended mode also swaps which string list feeds the combo.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Resources
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Extension

Public Class SampleForm

    Public Sub New()

        'load the application style library
        Dim themeStream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        ' When no theme stream is returned, loading is skipped and the form keeps its default
        ' styling; the stream is disposed once StyleManager has read it.
        If themeStream IsNot Nothing Then
            Infragistics.Win.AppStyling.StyleManager.Load(themeStream)
            themeStream.Dispose()
        End If

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitializeForm()

    End Sub

    Public Sub InitializeForm()
        'set form title
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        'set images for splitter and pin buttons
        FormManager.LoadImagesFor(Me, _
        SplitterTop, _
        SplitterRight, Nothing)

        'initialize sample information
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub

    Private _data = New List(Of String) From {"ULTRACODE39BARCODE", _
                                              "CODE 39", _
                                              "012345678", _
                                              "458963741", _
                                              "BA8327", _
                                              "CS2812", _
                                              "BEARING BALL", _
                                              "LOREM IPSUM", _
                                              "-.$/+%"}
    ''' <summary>
    ''' This list adds lowercase letters and symbols such as ()_?^*@, which the plain list lacks.
    ''' </summary>
    Private _extendedData = New List(Of String) From {"Code 39", _
                                                      "012345678", _
                                                      "458963741", _
                                                      "ba8327", _
                                                      "cs2812", _
                                                      "Bearing", _
                                                      "-.$/+%", _
                                                      "()_?^*@"}

    Private Sub SampleForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.cboData.DataSource = Me._extendedData
        Me.cboData.SelectedIndex = 0
    End Sub

    Private Sub cboData_ValueChanged(sender As Object, e As EventArgs) Handles cboData.ValueChanged
        ' Value can be Nothing while the data source is being replaced, so ToString is skipped
        ' then.
        If Me.cboData.Value IsNot Nothing Then
            Me.Barcode.Data = Me.cboData.Value.ToString()
        End If
    End Sub

    Private Sub chkGenerateChecksum_CheckedChanged(sender As Object, e As EventArgs) Handles chkGenerateChecksum.CheckedChanged
        Me.Barcode.ShouldGenerateChecksum = Me.chkGenerateChecksum.Checked
    End Sub

    Private Sub chkExtended_CheckedChanged(sender As Object, e As EventArgs) Handles chkExtended.CheckedChanged
        Me.Barcode.Extended = Me.chkExtended.Checked
        ' For example, when the box is checked the combo is bound to _extendedData and "Code 39"
        ' becomes its value.
        Dim list As List(Of String) = If(Me.chkExtended.Checked, Me._extendedData, Me._data)

        Me.cboData.DataSource = list
        ' Setting Value to a different item raises ValueChanged, which keeps Barcode.Data in step
        ' with the new list.
        Me.cboData.Value = list(0)
    End Sub

End Class
