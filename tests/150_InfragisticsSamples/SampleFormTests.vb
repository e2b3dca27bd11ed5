' Shows the barcode sample form and checks the string its barcode encodes, first after load and
' then after the data combo's fifth entry is picked. Each test closes the form in Finally, so a
' failed assertion does not leave it open.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        ' Searches nested controls too, and Single throws unless exactly one control has the name,
        ' so a renamed or duplicated control fails the test at once.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_SelectsFirstSample_InsteadOfDesignerValue()
        Dim form As New SampleForm()
        Try
            form.Show()
            Assert.Equal("11H2KGFH6J3K1653K849H4U1I", Find(Of UltraRoyalMailBarcode)(form, "Barcode").Data)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingSampleData_EncodesItInTheBarcode()
        Dim form As New SampleForm()
        Try
            form.Show()
            Find(Of UltraComboEditor)(form, "cboData").SelectedIndex = 4
            Assert.Equal("S2DF81S9D61313795681", Find(Of UltraRoyalMailBarcode)(form, "Barcode").Data)
        Finally
            form.Close()
        End Try
    End Sub

End Class
