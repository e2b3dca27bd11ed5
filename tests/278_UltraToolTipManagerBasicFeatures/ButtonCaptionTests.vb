Imports System.Windows.Forms
Imports UltraToolTipManager_Basic_Features_VB
Imports Xunit

Public Class ButtonCaptionTests

    ' The custom image editor's button shows the caption its resources give it ("...").
    <Fact>
    Public Sub CustomImageButtonReadsItsCaption()
        Dim form As New frmUltraToolTipsBasicFeatures()
        Try
            form.Show()
            Dim button As Button = form.txtCustomImage.Controls.OfType(Of Button)().Single()
            Assert.Equal("...", button.Text)
        Finally
            form.Close()
        End Try
    End Sub
End Class
