Imports System.Drawing.Imaging
Imports System.IO

Public Class SampleForm

#Region "Constructor"
    Public Sub New()
        MyBase.New()

        Using theme As Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

            ' Without the theme resource the form keeps its default styling.
            If (theme IsNot Nothing) Then
                Win.AppStyling.StyleManager.Load(theme)
            End If
        End Using

        InitializeComponent()
        Me.InitializeForm()
    End Sub
#End Region ' Constructor

#Region "InitializeForm"
    Public Sub InitializeForm()

        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        ' Set the SampleDescription.
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription

        ' Set the SampleTitle.
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        ' Use different code viewers depending on the project language
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub
#End Region ' InitializeForm

#Region "Using UltraQRCodeBarcode + UltraEanUpcBarcode"

    Private Sub SampleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btnSaveBarcodeToFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveBarcodeToFile.Click
        ' Save generated Barcode image to the user-chosen file
        Using sfd As New SaveFileDialog()
            ' Save file as the specified type
            sfd.Filter = "PNG (*.png)|*.png"

            ' Ask for permission before overwriting an existing file
            sfd.OverwritePrompt = True

            If sfd.ShowDialog() = DialogResult.OK And Not String.IsNullOrEmpty(sfd.FileName) Then
                ' Save the image
                eanUpcBarcode.SaveTo(sfd.FileName, ImageFormat.Png)

                ' Open the saved barcode image with the default application
                System.Diagnostics.Process.Start(sfd.FileName)
            End If
        End Using

    End Sub

    Private Sub btnPrintBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintBarcode.Click
        ' The preview renders pages by raising PrintPage on the linked document, so the QR code is
        ' drawn for the preview and again when printed.
        Me.UltraPrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub UltraPrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles UltraPrintDocument1.PrintPage

        ' Save the barcode image to a MemoryStream and then print it to the UltraPrintPreviewDialog.
        Using stream As New MemoryStream()

            Me.qrBarcode.SaveTo(stream, ImageFormat.Png)

            ' Reset the position to zero or the image can't be read from the stream
            stream.Position = 0

            ' The stream must stay open while the image is in use, so the image is disposed inside
            ' the stream's Using block.
            Using img As Image = Image.FromStream(stream)
                ' Drawn at its own pixel size from the page's top-left corner; an image larger
                ' than the page is clipped, not shrunk.
                e.Graphics.DrawImageUnscaled(img, 0, 0)
            End Using  ' img

        End Using  ' stream

        ' The QR code fits on one page; setting this to True would raise PrintPage again for
        ' another page.
        e.HasMorePages = False

    End Sub

#End Region ' Using UltraQRCodeBarcode + UltraEanUpcBarcode

End Class
