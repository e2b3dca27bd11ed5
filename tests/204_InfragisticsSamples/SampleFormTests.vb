' Tests the barcode sample's form, each test building, showing and closing its own instance. The
' data combo feeds the barcode's Data property. The extended check box switches the barcode mode,
' the combo's data list and its text. The checksum check box sets whether the barcode generates a
' checksum.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub DataCombo_PutsPickedTextIntoBarcode()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim barcode = Find(Of UltraCode39Barcode)(form, "Barcode")
            ' The form loads with "Code 39" as the barcode's data.
            Assert.Equal("Code 39", barcode.Data)

            ' Picking the combo's fourth item copies its text straight into the barcode's data.
            Find(Of UltraComboEditor)(form, "cboData").SelectedIndex = 3
            Assert.Equal("ba8327", barcode.Data)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ExtendedCheck_Off_SwitchesToStandardDataList()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim barcode = Find(Of UltraCode39Barcode)(form, "Barcode")
            Dim combo = Find(Of UltraComboEditor)(form, "cboData")

            Find(Of UltraCheckEditor)(form, "chkExtended").Checked = False
            Assert.False(barcode.Extended)
            ' Turning extended mode off also replaces the data with the standard list's text.
            Assert.Equal("ULTRACODE39BARCODE", barcode.Data)
            ' The standard data list holds nine entries.
            Assert.Equal(9, DirectCast(combo.DataSource, IList).Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ExtendedCheck_BackOnAfterTypedText_ShowsTheExtendedListsText()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim combo = Find(Of UltraComboEditor)(form, "cboData")
            Dim extended = Find(Of UltraCheckEditor)(form, "chkExtended")
            extended.Checked = False
            ' The user clicks into the combo and types.
            GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(combo, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            combo.Text = "ABC"
            extended.Checked = True
            ' Turning extended back on replaces the typed text with the extended list's first text
            ' rather than keeping it.
            Assert.Equal("Code 39", combo.Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChecksumCheck_SetsChecksumGeneration()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim barcode = Find(Of UltraCode39Barcode)(form, "Barcode")
            ' Checksum generation is on when the form loads.
            Assert.True(barcode.ShouldGenerateChecksum)
            Find(Of UltraCheckEditor)(form, "chkGenerateChecksum").Checked = False
            Assert.False(barcode.ShouldGenerateChecksum)
        Finally
            form.Close()
        End Try
    End Sub

End Class
