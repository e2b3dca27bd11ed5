' Types a date and an hour and minute into the masked editor through its protected key handler,
' under the invariant culture. It then moves focus away so the editor commits, and checks both the
' stored Date and the text shown afterwards.
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports Infragistics.Win.UltraWinMaskedEdit
Imports SpinIncrement_VB
Imports Xunit

' A date and time typed into the date-time masked editor with its seconds left empty is that time, 0 seconds, on leaving.
Public Class DateTimeWithoutSecondsTests

    <Fact>
    Public Sub DateTimeTypedWithoutSeconds_IsStoredAndShownWithZeroSeconds()
        Dim culture = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim edit = DirectCast(form.GetType().GetProperty("ultraMaskedEdit1", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form, Nothing), UltraMaskedEdit)
            edit.Focus()
            ' Selecting everything first makes the typed characters replace the current value from
            ' the first mask position onward.
            edit.SelectAll()
            For Each c In "03/01/2000 10:30"
                GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(edit, New Object() {New KeyPressEventArgs(c)})
            Next
            form.SelectNextControl(edit, True, True, True, True)
            Application.DoEvents()
            Assert.Equal(New Date(2000, 3, 1, 10, 30, 0), edit.Value)
            ' The invariant culture gives the month/day/year order and the AM designator, and
            ' 10:30 falls before noon.
            Assert.Equal("03/01/2000 10:30:00 AM", edit.Text)
        Finally
            form.Close()
            ' Restored in Finally so that a failing assert does not leave the invariant culture on
            ' the test thread.
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
