' Opens the appointment dialog from the test app's calendar and checks that keyboard focus lands
' in the subject box rather than on the dialog's cancel button. It then checks that clicking that
' button disposes the dialog and leaves no keyboard capture behind. The dialog is found among the
' open forms, and its subject box is read from a private field by reflection.
Imports Xunit

Public Class RibbonTypingTests

    <Fact>
    Public Sub TypingInTheOpenedDialog_GoesToTheSubject_NotToTheHiddenCancelButton()
        Dim app As New AppointmentDialog2007_VB.frmTestApp()
        Try
            app.Show()
            app.ultraCalendarInfo1.DisplayAppointmentDialog(app.ultraCalendarInfo1.Appointments(0))
            Dim dialog = Application.OpenForms.OfType(Of AppointmentDialog2007_CS.AppointmentDialog2007)().Single()
            Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
            Dim subject = DirectCast(GetType(AppointmentDialog2007_CS.AppointmentDialog2007).GetField("txtSubject", flags).GetValue(dialog), Control)
            Assert.True(subject.ContainsFocus)
            Assert.False(DirectCast(dialog.CancelButton, Button).Focused)
            DirectCast(dialog.CancelButton, Button).PerformClick()
            Assert.True(dialog.IsDisposed)
            ' Mono's keyboard capture: the strip that the next key is sent to (a disposed one ends the program).
            Dim capture = GetType(Application).GetProperty("KeyboardCapture", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic)
            ' When the runtime has no such property, the lookup yields Nothing and the assertion
            ' passes; otherwise the current capture must have been released.
            Assert.Null(If(capture Is Nothing, Nothing, capture.GetValue(Nothing, Nothing)))
        Finally
            ' Closing the host form in Finally keeps a failed assertion from leaving the app open.
            app.Close()
        End Try
    End Sub

End Class
