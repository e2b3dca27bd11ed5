' The gallery form shows one barcode control inside BarcodeContainer, replaces it when cboType
' changes, and exposes it as BarCode. Shown reads that single child, and ClickSpinArrow presses a
' spin button in the type combo by its arrow text. The tests check that the ratio and X dimension
' track bars write hundredths into the shown barcode and survive a type change, and that the ratio
' range follows the type.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' The spin buttons are matched by their Text, so these characters must equal the ones the
    ''' combo puts on its buttons.
    ''' </summary>
    Private Const UpArrow As Char = ChrW(&H25B2), DownArrow As Char = ChrW(&H25BC)

    ' Clicks the up or down arrow the combo shows for its spin button.
    Private Shared Sub ClickSpinArrow(combo As UltraComboEditor, arrow As Char)
        combo.Controls.OfType(Of Button)().Single(Function(b) b.Text = arrow).PerformClick()
    End Sub

    Private Shared Sub Run(test As Action(Of SampleForm))
        Dim form As New SampleForm()
        Try
            form.Show()
            test(form)
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Function Shown(form As SampleForm) As Control
        ' Single fails if the container holds no barcode or an old one is left beside the new,
        ' which also proves that a type change replaces the control.
        Return Find(Of Panel)(form, "BarcodeContainer").Controls.Cast(Of Control)().Single()
    End Function

    <Fact>
    Public Sub Load_ShowsTheCode39Barcode_WithItsRatioAndXDimension()
        Run(Sub(form)
                Assert.IsType(Of UltraCode39Barcode)(Shown(form))
                Assert.Same(Shown(form), form.BarCode)
                Assert.Equal(0.54, form.BarCode.XDimension, 5)
                ' The ratio track bar stores hundredths, so 100 is shown as 1.00 in the current
                ' culture's n format.
                Assert.Equal(100, Find(Of UltraTrackBar)(form, "tbRatio").Value)
                Assert.Equal(String.Format("{0:n}", 1.0), Find(Of UltraLabel)(form, "lblRatioValue").Text)
                Assert.Equal(BarsFillMode.Default, Find(Of UltraComboEditor)(form, "cboBarsFillMode").Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAType_ShowsThatBarcodeAlone_WithTheRatioRangeAroundItsRatio()
        Run(Sub(form)
                Dim type = Find(Of UltraComboEditor)(form, "cboType")
                type.SelectedIndex = 3
                Assert.IsType(Of UltraGs1DataBarBarcode)(Shown(form))
                Dim ratio = Find(Of UltraTrackBar)(form, "tbRatio")
                Assert.True(ratio.Enabled)
                ' For the fourth type the ratio range runs from 93 to 600, that is 0.93 to 6.00.
                Assert.Equal(93, ratio.MinValue)
                Assert.Equal(600, ratio.MaxValue)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingTheQrCode_LocksTheRatioAtOne()
        Run(Sub(form)
                Find(Of UltraComboEditor)(form, "cboType").SelectedIndex = 8
                Assert.IsType(Of UltraQRCodeBarcode)(Shown(form))
                Dim ratio = Find(Of UltraTrackBar)(form, "tbRatio")
                ' The QR code's range collapses to 100, a ratio of 1, and the track bar is
                ' disabled; going back to index 0 enables it again.
                Assert.False(ratio.Enabled)
                Assert.Equal(100, ratio.MinValue)
                Assert.Equal(100, ratio.MaxValue)
                Assert.Equal(String.Format("{0:n}", 1.0), Find(Of UltraLabel)(form, "lblRatioValue").Text)

                Find(Of UltraComboEditor)(form, "cboType").SelectedIndex = 0
                Assert.True(ratio.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub SpinButtons_StepThroughTheTypes_AndWrapAtBothEnds()
        Run(Sub(form)
                Dim type = Find(Of UltraComboEditor)(form, "cboType")
                ' Down from index 0 wraps to the last entry, index 8, the QR code. Up from 8 wraps
                ' to 0, and up again moves to index 1, which shows a Code 128 barcode.
                ClickSpinArrow(type, DownArrow)
                Assert.Equal(8, type.SelectedIndex)
                Assert.IsType(Of UltraQRCodeBarcode)(Shown(form))
                ClickSpinArrow(type, UpArrow)
                Assert.Equal(0, type.SelectedIndex)
                ClickSpinArrow(type, UpArrow)
                Assert.IsType(Of UltraCode128Barcode)(Shown(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub RatioTrackBar_SetsTheBarcodesRatioInHundredths()
        Run(Sub(form)
                Find(Of UltraTrackBar)(form, "tbRatio").Value = 250
                ' Value 250 divided by 100 gives the ratio 2.5, shown as 2.50 in n format.
                Assert.Equal(2.5, form.BarCode.WidthToHeightRatio)
                Assert.Equal(String.Format("{0:n}", 2.5), Find(Of UltraLabel)(form, "lblRatioValue").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub XDimensionTrackBar_SetsTheBarcodesXDimension_AndTheNextTypeKeepsIt()
        Run(Sub(form)
                Find(Of UltraTrackBar)(form, "tbXDimension").Value = 70
                Assert.Equal(0.7, form.BarCode.XDimension, 5)
                Assert.Equal(String.Format("{0:n}", 0.7), Find(Of UltraLabel)(form, "lblXDimensionValue").Text)
                ' The barcode created for type 1 must start with the last X dimension set, 0.7,
                ' and not the load value 0.54.
                Find(Of UltraComboEditor)(form, "cboType").SelectedIndex = 1
                Assert.Equal(0.7, form.BarCode.XDimension, 5)
            End Sub)
    End Sub

    <Fact>
    Public Sub BarsFillModeCombo_SetsTheShownBarcodesFillMode()
        Run(Sub(form)
                Find(Of UltraComboEditor)(form, "cboBarsFillMode").Value = BarsFillMode.EnsureEqualSize
                Assert.Equal(BarsFillMode.EnsureEqualSize, form.BarCode.BarsFillMode)
            End Sub)
    End Sub

End Class
