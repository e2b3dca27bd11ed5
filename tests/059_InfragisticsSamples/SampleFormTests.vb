' Tests for a form that shows one barcode type at a time, without showing the form. Choosing an
' index in cboType must leave exactly one barcode of the matching type in BarcodeContainer. The
' combo's spin buttons step through the types and wrap at both ends. Spin clicks are fired through
' reflection by invoking the combo's private event delegate.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' The form's Load handler and the stretch combo need WPF's Stretch (PresentationCore), which Mono
' lacks, so these tests drive the form without showing it and leave the stretch job out.
Public Class SampleFormTests

    ''' <summary>
    ''' Recursive lookup by name that expects exactly one match, then a cast to T.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Reads UltraComboEditor's private EditorSpinButtonClick delegate and invokes it with a
    ''' SpinButtonClickEventArgs, so every handler the form attached runs as if the button were
    ''' pressed. If the field is not found, or no handler is attached, the call ends in a
    ''' NullReferenceException.
    ''' </summary>
    Private Shared Sub ClickSpinButton(combo As UltraComboEditor, item As SpinButtonItem)
        Dim handler = DirectCast(GetType(UltraComboEditor).GetField("EditorSpinButtonClick", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(combo), [Delegate])
        handler.DynamicInvoke(combo, New SpinButtonClickEventArgs() With {.ButtonType = item})
    End Sub

    <Fact>
    Public Sub ChoosingAType_ShowsThatBarcodeAlone()
        Using form As New SampleForm()
            Dim container = Find(Of Panel)(form, "BarcodeContainer")
            Dim cboType = Find(Of UltraComboEditor)(form, "cboType")
            ' Index 3 must give a GS1 DataBar barcode and index 9 a QR code barcode. Single() also
            ' proves the previous barcode was removed from the container, not just covered by the
            ' new one.
            cboType.SelectedIndex = 3
            Assert.IsType(Of UltraGs1DataBarBarcode)(container.Controls.Cast(Of Control)().Single())
            cboType.SelectedIndex = 9
            Assert.IsType(Of UltraQRCodeBarcode)(container.Controls.Cast(Of Control)().Single())
        End Using
    End Sub

    <Fact>
    Public Sub SpinButtons_StepThroughTypes_AndWrapAtBothEnds()
        Using form As New SampleForm()
            Dim container = Find(Of Panel)(form, "BarcodeContainer")
            Dim cboType = Find(Of UltraComboEditor)(form, "cboType")
            cboType.SelectedIndex = 0
            ' SpinDown from index 0 wraps to 9, which the test treats as the last type. SpinUp
            ' from 9 then wraps back to 0. So down means the previous entry and up the next.
            ClickSpinButton(cboType, SpinButtonItem.SpinDown)
            Assert.Equal(9, cboType.SelectedIndex)
            Assert.IsType(Of UltraQRCodeBarcode)(container.Controls(0))
            ClickSpinButton(cboType, SpinButtonItem.SpinUp)
            Assert.Equal(0, cboType.SelectedIndex)
            ' A plain SpinUp from 0 moves to 1 without wrapping. The container must follow with a
            ' Code 128 barcode, so spin clicks swap the shown barcode as well as the index.
            ClickSpinButton(cboType, SpinButtonItem.SpinUp)
            Assert.Equal(1, cboType.SelectedIndex)
            Assert.IsType(Of UltraCode128Barcode)(container.Controls(0))
        End Using
    End Sub

End Class
