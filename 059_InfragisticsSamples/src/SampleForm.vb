' A Windows Forms sample window that shows one of ten prebuilt barcode controls at a time and lets
' the user pick the barcode type and a stretch mode shared by all of them. The constructor loads
' an optional style theme, builds the designer controls, and then fills the caption and sample
' information from resources. On load, the stretch combo is bound to the Stretch enum values and
' the type combo is set to its first entry. The type combo's selected index is used directly as an
' index into the barcode list, so the combo must not hold more items than that list.
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports System.Windows

Public Partial Class SampleForm
    Inherits System.Windows.Forms.Form

#Region " Constructor "

    Sub New()

        ' load the application styling theme
        Using themeStream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' The theme is optional: when no stream is returned, the default styling stays in
            ' effect.
            If themeStream IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(themeStream)
            End If
        End Using

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitializeForm()

    End Sub

#End Region

#Region " Form Initiailization "

    Public Sub InitializeForm()

        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        ' adding images to Splitter buttons
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

    End Sub

#End Region

#Region " Member Variables "

    ''' <summary>
    ''' Each barcode control is created once and reused. Switching types moves the same instance
    ''' back into the container, so settings applied to it, such as Stretch, survive a switch. Every
    ''' entry is docked to fill its parent.
    ''' </summary>
    Private Barcodes As New List(Of BarcodeBase) From _
        {
            New Infragistics.Win.DataVisualization.UltraCode39Barcode() With {.Data = "CODE39", .Dock = DockStyle.Fill},
            New Infragistics.Win.DataVisualization.UltraCode128Barcode() With {.Data = "Code 128", .Dock = DockStyle.Fill},
            New Infragistics.Win.DataVisualization.UltraEanUpcBarcode() With {.CodeType = Infragistics.Controls.Barcodes.EanUpcCodeType.UpcA, .Data = "144178012098", .Dock = DockStyle.Fill},
            New Infragistics.Win.DataVisualization.UltraGs1DataBarBarcode() With {.CodeType = Infragistics.Controls.Barcodes.GS1CodeType.Gtin12, .Data = "01569063022", .Dock = DockStyle.Fill},
            New Infragistics.Win.DataVisualization.UltraIntelligentMailBarcode() With {.Data = "1212312345612345678912345", .BarsFillMode = Infragistics.Win.DataVisualization.BarsFillMode.EnsureEqualSize, .Dock = DockStyle.Fill},
            New Infragistics.Win.DataVisualization.UltraRoyalMailBarcode() With {.Data = "541321DSGAS32D1A6", .BarsFillMode = Infragistics.Win.DataVisualization.BarsFillMode.EnsureEqualSize, .Dock = DockStyle.Fill},
            New Infragistics.Win.DataVisualization.UltraInterleaved2Of5Barcode() With {.Data = "12345", .Dock = DockStyle.Fill},
            New Infragistics.Win.DataVisualization.UltraPdf417Barcode() With {.Data = "PDF 417", .Dock = DockStyle.Fill},
            New Infragistics.Win.DataVisualization.UltraMaxiCodeBarcode() With {.Data = "MaxiCode", .Dock = DockStyle.Fill},
            New Infragistics.Win.DataVisualization.UltraQRCodeBarcode() With {.Data = "QR Code", .Dock = DockStyle.Fill}
        }

#End Region

#Region " Event Handlers "

    Private Sub SampleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Binding to the enum's values makes each item's value a Stretch member, which
        ' cboStretchMode_ValueChanged converts back to the enum.
        cboStretchMode.DataSource = [Enum].GetValues(GetType(System.Windows.Media.Stretch))
        cboStretchMode.Value = Media.Stretch.None

        ' This selection drives cboType_ValueChanged, which places the first barcode in the
        ' container.
        cboType.SelectedIndex = 0

    End Sub

    Private Sub cboType_EditorSpinButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs) Handles cboType.EditorSpinButtonClick
        ' The spin buttons wrap around instead of stopping at the ends. With 10 items, spinning
        ' down from index 0 selects 9, and spinning up from 9 gives (9 + 1) Mod 10 = 0.
        Select Case e.ButtonType
            Case SpinButtonItem.SpinDown
                If Me.cboType.SelectedIndex = 0 Then
                    cboType.SelectedIndex = cboType.Items.Count - 1
                Else
                    cboType.SelectedIndex -= 1
                End If

            Case SpinButtonItem.SpinUp
                Me.cboType.SelectedIndex = (Me.cboType.SelectedIndex + 1) Mod Me.cboType.Items.Count

        End Select
    End Sub

    Private Sub cboType_ValueChanged(sender As Object, e As EventArgs) Handles cboType.ValueChanged
        ' Clearing first keeps exactly one barcode in the container. Clear detaches the control
        ' without disposing it, so the instance stays usable in Barcodes.
        BarcodeContainer.Controls.Clear()
        BarcodeContainer.Controls.Add(Barcodes(cboType.SelectedIndex))
    End Sub

    Private Sub cboStretchMode_ValueChanged(sender As Object, e As EventArgs) Handles cboStretchMode.ValueChanged
        ' The chosen mode is applied to every barcode, not only the visible one, so it still holds
        ' after the type is changed.
        Dim stretchMode As Media.Stretch = CType(CInt(cboStretchMode.Value), Media.Stretch)
        For Each barcode In Barcodes
            barcode.Stretch = stretchMode
        Next
    End Sub

#End Region

End Class
