' Tests for an Interleaved 2 of 5 barcode sample. They cover the data shown after load, the data
' combo feeding the barcode, and a check box that sets checksum generation. Each test shows a new
' form and closes it in Finally.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_ShowsFirstSample_AndPickedDataGoesToBarcode()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' DoEvents runs the messages queued while the form was shown, so whatever the form
            ' sets up from them is in place before the barcode's data is read.
            Application.DoEvents()
            Dim barcode = Find(Of UltraInterleaved2Of5Barcode)(form, "Barcode")
            Dim combo = Find(Of UltraComboEditor)(form, "cboData")
            Assert.Equal("8322267", barcode.Data)

            ' Picking index 2 of cboData must write "174100509647" straight into the barcode's
            ' Data.
            combo.SelectedIndex = 2
            Assert.Equal("174100509647", barcode.Data)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub GenerateChecksumCheckBox_SetsBarcodeChecksum()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim barcode = Find(Of UltraInterleaved2Of5Barcode)(form, "Barcode")
            Dim check = Find(Of UltraCheckEditor)(form, "cbGenerateChecksum")
            ' The box is checked and then unchecked, so both directions are tested; a handler that
            ' could only set the flag True would fail.
            check.Checked = True
            Assert.True(barcode.ShouldGenerateChecksum)
            check.Checked = False
            Assert.False(barcode.ShouldGenerateChecksum)
        Finally
            form.Close()
        End Try
    End Sub

End Class
