' Tests a Code 128 barcode sample. The code type combo sets the barcode's CodeType and reloads the
' sample list bound to cboData. Picking a sample sets the barcode's Data, and the check box
' toggles ShowText. The Barcode helper takes the single barcode in the center panel's client area,
' and Single throws if there is none or more than one.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function Barcode(form As SamplesForm) As UltraCode128Barcode
        Return form.PanelCenter.ClientArea.Controls.OfType(Of UltraCode128Barcode)().Single()
    End Function

    <Fact>
    Public Sub Load_AddsTheBarcode_AsStandardCode128_WithTheFirstStandardSample()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Assert.Equal(Code128CodeType.Standard, Barcode(form).CodeType)
            Assert.Equal("Code 128", Barcode(form).Data)
            ' The standard type loads six samples, and the barcode encodes the first one.
            Assert.Equal(6, DirectCast(Find(Of UltraComboEditor)(form, "cboData").DataSource, IList).Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingUcc_EncodesTheFirstUccSample_UnderTheUccType()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Find(Of UltraComboEditor)(form, "cboCodeType").Value = Code128CodeType.UCC
            Assert.Equal(Code128CodeType.UCC, Barcode(form).CodeType)
            Assert.Equal("(11)100518(15)111018(10)17", Barcode(form).Data)
            ' Switching to UCC loads eight samples and encodes the first UCC sample.
            Assert.Equal(8, DirectCast(Find(Of UltraComboEditor)(form, "cboData").DataSource, IList).Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingASample_EncodesIt()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Find(Of UltraComboEditor)(form, "cboData").Value = "The quick brown fox"
            Assert.Equal("The quick brown fox", Barcode(form).Data)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingTheSameTypeAgain_KeepsTheChosenSample()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Find(Of UltraComboEditor)(form, "cboData").Value = "ABCDEFGHIJKLM"
            ' Choosing the type already in use keeps the sample picked before it, rather than
            ' going back to the type's first sample.
            Find(Of UltraComboEditor)(form, "cboCodeType").Value = Code128CodeType.Standard
            Assert.Equal("ABCDEFGHIJKLM", Barcode(form).Data)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ShowTextCheckBox_TurnsTheBarcodeTextOffAndOn()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Find(Of UltraCheckEditor)(form, "cbShowText").Checked = False
            Assert.False(Barcode(form).ShowText)
            Find(Of UltraCheckEditor)(form, "cbShowText").Checked = True
            Assert.True(Barcode(form).ShowText)
        Finally
            form.Close()
        End Try
    End Sub

End Class
