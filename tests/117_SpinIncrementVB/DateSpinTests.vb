' Checks that the date editor counts from the date partly typed into it, not from its stored
' value. Typing goes through the control's key handlers, invoked by reflection, and the value is
' read after focus moves on. The culture is set to invariant for the run and restored afterwards,
' so the mask keeps one fixed day and month order.
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports Infragistics.Win.UltraWinEditors
Imports SpinIncrement_VB
Imports Xunit

Public Class DateSpinTests

    <Fact>
    Public Sub UpKey_FirstTakesTheDayBeingTyped_ThenSpinsFromThatDate()
        Dim culture = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            ' The editor is a non-public instance property of Form1, so it is read by reflection
            ' rather than through a typed member.
            Dim editor = DirectCast(form.GetType().GetProperty("ultraDateTimeEditor1", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form, Nothing), UltraDateTimeEditor)
            Assert.Equal(New Date(2010, 8, 15), editor.Value)
            editor.Focus()
            Application.DoEvents()
            ' The month (08, as it is) hands on to the day, where 7 is being typed when Up is pressed twice.
            For Each c In "087"
                ' OnKeyPress is protected on Control, so it is invoked by reflection to feed
                ' characters the way typing would.
                GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, New Object() {New KeyPressEventArgs(c)})
            Next
            For i = 1 To 2
                GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, New Object() {New KeyEventArgs(Keys.Up)})
            Next
            ' Moving focus to the next control makes the editor commit its text to Value.
            form.SelectNextControl(editor, True, True, True, True)
            Application.DoEvents()
            ' The form starts with a one-day step, so the typed day 7 plus two Up presses gives 9,
            ' and month and year stay as typed.
            Assert.Equal(New Date(2010, 8, 9), editor.Value)
        Finally
            form.Close()
            ' This runs in Finally so that a failed assert still puts the thread's own culture
            ' back for later tests.
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
