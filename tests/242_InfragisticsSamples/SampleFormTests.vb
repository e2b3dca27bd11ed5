' Checks the barcode sample form. On load the barcode starts as EAN-13 with its first data entry.
' Picking a code type in cboCodeType both switches the barcode's type and replaces cboData's list,
' and a value picked from that list becomes the barcode data. Find looks controls up by name in
' nested containers and fails unless exactly one matches.
Imports Infragistics.Controls.Barcodes
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_StartsWithEan13AndItsFirstData()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' DoEvents lets messages posted during Show run before the barcode is read.
            Application.DoEvents()
            Dim barcode = Find(Of UltraEanUpcBarcode)(form, "Barcode")
            Assert.Equal(EanUpcCodeType.Ean13, barcode.CodeType)
            Assert.Equal("144178012098", barcode.Data)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PickingACodeType_LoadsItsDataList_AndPickingDataDrawsIt()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim barcode = Find(Of UltraEanUpcBarcode)(form, "Barcode")
            Dim cboData = Find(Of UltraComboEditor)(form, "cboData")

            Find(Of UltraComboEditor)(form, "cboCodeType").Value = EanUpcCodeType.UpcE
            Assert.Equal(EanUpcCodeType.UpcE, barcode.CodeType)
            Assert.Equal("0441780", barcode.Data)
            ' The list sizes differ by type, 12 for UPC-E and 18 for EAN-8, so the count shows
            ' which list was loaded.
            Assert.Equal(12, DirectCast(cboData.DataSource, List(Of String)).Count)

            cboData.Value = "0752107"
            Assert.Equal("0752107", barcode.Data)

            Find(Of UltraComboEditor)(form, "cboCodeType").Value = EanUpcCodeType.Ean8
            Assert.Equal("1441780", barcode.Data)
            Assert.Equal(18, DirectCast(cboData.DataSource, List(Of String)).Count)
        Finally
            form.Close()
        End Try
    End Sub

End Class
