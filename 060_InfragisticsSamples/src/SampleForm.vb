' Sets up a barcode demo form: it applies an optional style, fills in the caption and sample-info
' panel, and lists digit strings in a combo box. Picking an entry pushes that string to the
' barcode. A check box switches checksum generation on or off and redraws the barcode.
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc

Partial Public Class SampleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Digit strings of different lengths that serve as the combo box's data source.
    ''' </summary>
    Private _data = New List(Of String) From { _
     "8322267", _
     "538165", _
     "174100509647", _
     "234119", _
     "29408", _
     "203326", _
     "596645", _
     "6738", _
     "74517", _
     "246903", _
     "644137", _
     "78336", _
     "99811", _
     "26514812", _
     "87321", _
     "9824", _
     "237327", _
     "61092"}

    Public Sub New()
        ' From Infragistics - Adding Style support in Windows Forms applications
        Using theme As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' GetTheme can return Nothing, and then the default look stays. The style loads before
            ' InitializeComponent, so the controls are created after it is in place.
            If theme IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(theme)
            End If
        End Using

        InitializeComponent()

        InitializeForm()
    End Sub

    Public Sub InitializeForm()

#If Not BUILDTYPE = "DEMO" Then
        ' The caption is set only when BUILDTYPE is not "DEMO".
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
#End If

        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath

    End Sub

    Private Sub SampleForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboData.DataSource = _data
        ' Selecting the first entry puts its string into the barcode through cboData_ValueChanged.
        cboData.SelectedIndex = 0
    End Sub

    Private Sub cboData_ValueChanged(sender As Object, e As EventArgs) Handles cboData.ValueChanged
        Barcode.Data = CStr(cboData.Value)
    End Sub

    Private Sub cbGenerateChecksum_CheckedChanged(sender As Object, e As EventArgs) Handles cbGenerateChecksum.CheckedChanged
        Barcode.ShouldGenerateChecksum = cbGenerateChecksum.Checked
        ' Refresh forces a redraw so the checksum setting shows.
        Barcode.Refresh()
    End Sub
End Class
