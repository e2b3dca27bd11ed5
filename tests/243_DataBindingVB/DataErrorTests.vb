' Sets a non-recurring row's start two hours after its end and commits the row. An
' Application.Idle handler clicks Yes on the message box that appears, and the test then checks
' the row's start and end.
Imports System.Linq
Imports System.Reflection
Imports DataBinding_VB
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' The defaults that the data-error handler places in the appointment are written back to its grid row.
Public Class DataErrorTests

    <Fact>
    Public Sub AStartAfterTheEnd_AnsweredYes_GivesTheRowAnEndOneHourAfterTheStart()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim row As UltraGridRow = form.AppointmentGrid.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells("Recurrence").Value Is DBNull.Value)
            Dim start As Date = CDate(row.Cells("EndDateTime").Value).AddHours(2)
            Dim answer As EventHandler = Nothing
            ' The lambda refers to its own variable so it can unhook itself after one click, which
            ' keeps later idle events from pressing Yes again.
            answer = Sub(s, e)
                         Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                         ' The form can be open before it is shown, so the handler clicks only
                         ' once the box is visible.
                         If box Is Nothing OrElse Not box.Visible Then Return
                         RemoveHandler Application.Idle, answer
                         box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick()
                     End Sub
            AddHandler Application.Idle, answer
            Try
                row.Cells("StartDateTime").Value = start
                row.Update()
                Application.DoEvents()
            Finally
                ' The handler is removed again here in case no box appeared and it never unhooked
                ' itself.
                RemoveHandler Application.Idle, answer
            End Try

            Assert.Equal(start, CDate(row.Cells("StartDateTime").Value))
            Assert.Equal(start.AddHours(1), CDate(row.Cells("EndDateTime").Value))
        Finally
            form.Close()
        End Try
    End Sub

End Class
