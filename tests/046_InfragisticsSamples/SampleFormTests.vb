' Tests a GS1 DataBar barcode form with a code-type combo and a sample-data combo whose list
' depends on the type. The expanded type offers samples with parenthesised field prefixes, while
' Standard and Gtin12 switch the list to digit-only samples. Each test shows a fresh form, pumps
' it once and closes it on Dispose.
Imports Infragistics.Controls.Barcodes
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests
    Implements IDisposable

    Private ReadOnly form As New SampleForm()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private ReadOnly Property Barcode As UltraGs1DataBarBarcode
        Get
            Return Find(Of UltraGs1DataBarBarcode)("Barcode")
        End Get
    End Property

    <Fact>
    Public Sub Load_ShowsAnExpandedBarcode_OfTheFirstExpandedSample()
        Assert.Equal(GS1CodeType.GS1DataBarExpanded, Barcode.CodeType)
        Assert.Equal("(00)193745682315478569", Barcode.Data)
        ' The expanded type lists seven samples.
        Assert.Equal(7, Find(Of UltraComboEditor)("cboData").Items.Count)
        Assert.Equal("GS1 DataBar Barcode", form.Text)
    End Sub

    <Fact>
    Public Sub PickingALimitedType_SwitchesToTheDigitSamples()
        Find(Of UltraComboEditor)("cboCodeType").Value = GS1CodeType.Standard

        Assert.Equal(GS1CodeType.Standard, Barcode.CodeType)
        Assert.Equal("021598745624", Barcode.Data)
    End Sub

    <Fact>
    Public Sub SwitchingBetweenLimitedTypes_KeepsThePickedSample()
        Find(Of UltraComboEditor)("cboCodeType").Value = GS1CodeType.Standard
        ' Index 3 is picked under Standard, and the pick is expected to survive the switch to
        ' Gtin12 and supply that type's data.
        Find(Of UltraComboEditor)("cboData").SelectedIndex = 3

        Find(Of UltraComboEditor)("cboCodeType").Value = GS1CodeType.Gtin12

        Assert.Equal(GS1CodeType.Gtin12, Barcode.CodeType)
        Assert.Equal("02198456624", Barcode.Data)
    End Sub

    <Fact>
    Public Sub PickingASample_PutsItsDataOnTheBarcode()
        Find(Of UltraComboEditor)("cboData").SelectedIndex = 2

        ' Selecting a sample puts its data straight onto the barcode, with no further action.
        Assert.Equal("(21)4R6A8S1D32A1E5AS3", Barcode.Data)
    End Sub

End Class
