' Checks that the ShowText check box on the sample form controls the caption text of the six
' barcode controls together. The box starts unchecked at load, with every caption hidden. Each
' toggle is checked across all six at once.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' These are the names of the six barcode controls, in the order that ShowText reports their
    ''' flags.
    ''' </summary>
    Private Shared ReadOnly Barcodes As String() = {"ultraGs1DataBarBarcode1", "ultraCode128Barcode1", "ultraCode39Barcode1", "ultraEanUpcBarcode1", "ultraInterleaved2Of5Barcode1", "ultraRoyalMailBarcode1"}

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Returns each barcode's ShowText flag in the order of Barcodes, so a whole array can be
    ''' compared with six repeated values.
    ''' </summary>
    Private Shared Function ShowText(form As Form) As Boolean()
        Return Barcodes.Select(Function(name) Find(Of BarcodeBase)(form, name).ShowText).ToArray()
    End Function

    <Fact>
    Public Sub Load_UnchecksShowText_AndHidesTheTextOfAllSix()
        Dim form As New SampleForm()
        Try
            form.Show()
            Assert.False(Find(Of UltraCheckEditor)(form, "chkShowText").Checked)
            Assert.Equal(Enumerable.Repeat(False, 6).ToArray(), ShowText(form))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ShowTextCheckBox_ShowsAndHidesTheTextOfAllSix()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim check = Find(Of UltraCheckEditor)(form, "chkShowText")
            check.Checked = True
            Assert.Equal(Enumerable.Repeat(True, 6).ToArray(), ShowText(form))
            check.Checked = False
            Assert.Equal(Enumerable.Repeat(False, 6).ToArray(), ShowText(form))
        Finally
            form.Close()
        End Try
    End Sub

End Class
