' Tests for a MaxiCode barcode sample form. They check that activating a tree node copies its text
' into the barcode, that the country and postal code combos write their codes into it, and that
' the mode combo sets the barcode's mode and enables the code combos only for modes 2 and 3. Each
' test shows a new form, finds controls by name and closes the form in Finally.
Imports Infragistics.Controls.Barcodes
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Same lookup as the other sample tests: a recursive search by name that expects exactly one
    ''' match, then a cast to T.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub ActivatingTreeNode_PutsItsTextIntoBarcode()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim barcode = Find(Of UltraMaxiCodeBarcode)(form, "Barcode")
            Dim tree = Find(Of UltraTree)(form, "treeData")
            ' Before any node is activated, the barcode is expected to hold the first node's text
            ' already, so the form must fill it during load.
            Assert.Equal(tree.Nodes(0).Text, barcode.Data)
            tree.ActiveNode = tree.Nodes(2)
            Assert.Equal(tree.Nodes(2).Text, barcode.Data)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CountryAndPostalCombos_SetBarcodeCodes()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim barcode = Find(Of UltraMaxiCodeBarcode)(form, "Barcode")
            ' The loaded defaults are country 464 and postal code "454474". Picking index 1 and
            ' index 2 must then give 321 and "96246", so each combo item carries the code the
            ' barcode receives. Country is numeric, while PostalCode is compared as text.
            Assert.Equal(464, barcode.Country)
            Assert.Equal("454474", barcode.PostalCode)

            Find(Of UltraComboEditor)(form, "cboCountryCode").SelectedIndex = 1
            Find(Of UltraComboEditor)(form, "cboPostalCode").SelectedIndex = 2
            Assert.Equal(321, barcode.Country)
            Assert.Equal("96246", barcode.PostalCode)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ModeCombo_SetsMode_AndOnlyModes2And3EnableCodeCombos()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim barcode = Find(Of UltraMaxiCodeBarcode)(form, "Barcode")
            Dim mode = Find(Of UltraComboEditor)(form, "cboMode")
            Dim country = Find(Of UltraComboEditor)(form, "cboCountryCode")
            Dim postal = Find(Of UltraComboEditor)(form, "cboPostalCode")
            ' The form starts in Mode2 with the country combo enabled. Mode4 disables both code
            ' combos, and Mode3 enables them again.
            Assert.Equal(ModeIndicator.Mode2, barcode.Mode)
            Assert.True(country.Enabled)

            ' The mode is chosen by Value rather than by index, so the combo's items must carry
            ' ModeIndicator values for one of them to be selected.
            mode.Value = ModeIndicator.Mode4
            Assert.Equal(ModeIndicator.Mode4, barcode.Mode)
            Assert.False(country.Enabled)
            Assert.False(postal.Enabled)

            mode.Value = ModeIndicator.Mode3
            Assert.True(country.Enabled)
            Assert.True(postal.Enabled)
        Finally
            form.Close()
        End Try
    End Sub

End Class
