' Edits two non-recurring appointment rows so each start falls two hours after its end, which
' raises a message box for each. An Application.Idle handler answers the first box No and every
' later one Yes. It remembers the last box it answered, so a box that stays open across several
' idle events is clicked once. The answers recorded therefore count how many boxes appeared.
Imports System.Linq
Imports DataBinding_VB
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

' A row whose data error was answered No is not asked about again by later edits, and its
' appointment keeps the times of its last valid values.
Public Class DataErrorAnsweredNoTests

    <Fact>
    Public Sub ARowAnsweredNo_IsNotAskedAgain_AndKeepsItsAppointmentTimes()
        Dim form As New Form1()
        Dim answers As New List(Of String)
        Dim last As Form = Nothing
        Dim answer As EventHandler = Sub(s, e)
                                         Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                                         If box Is Nothing OrElse box Is last Then Return
                                         last = box
                                         answers.Add(If(answers.Count = 0, "No", "Yes"))
                                         box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = answers.Last()).PerformClick()
                                     End Sub
        Try
            form.Show()
            Application.DoEvents()
            ' Recurring rows are skipped. Of the two rows taken, the first gets the No answer and
            ' the second gets Yes.
            Dim rows As UltraGridRow() = form.AppointmentGrid.Rows.Cast(Of UltraGridRow)().Where(Function(r) r.Cells("Recurrence").Value Is DBNull.Value).Take(2).ToArray()
            Dim appointmentOf As Func(Of UltraGridRow, Appointment) = Function(r) form.ultraCalendarInfo1.Appointments.Cast(Of Appointment)().First(Function(a) CType(a.BindingListObject, System.Data.DataRowView).Row Is CType(r.ListObject, System.Data.DataRowView).Row)
            ' The first row's appointment start is captured before any edit, so it can be compared
            ' after the No.
            Dim oldStart As Date = appointmentOf(rows(0)).StartDateTime
            AddHandler Application.Idle, answer
            For Each row As UltraGridRow In rows
                row.Cells("StartDateTime").Value = CDate(row.Cells("EndDateTime").Value).AddHours(2)
                row.Update()
                Application.DoEvents()
            Next

            Assert.Equal({"No", "Yes"}, answers.ToArray())
            Assert.Equal(oldStart, appointmentOf(rows(0)).StartDateTime)
            ' The Yes answer leaves the second row with an end one hour after its new start.
            Assert.Equal(CDate(rows(1).Cells("StartDateTime").Value).AddHours(1), CDate(rows(1).Cells("EndDateTime").Value))
        Finally
            ' Application.Idle is a shared event, so the handler is removed before the form closes
            ' to stop it clicking boxes raised later.
            RemoveHandler Application.Idle, answer
            form.Close()
        End Try
    End Sub

End Class
