Imports Logical_Day_VB
Imports Xunit

' The calendar refuses a logical day longer than 24 hours; 180 shows the refusal and keeps the day it had.
Public Class LogicalDayLimitsTests

    <Fact>
    Public Sub ThirtyHourDuration_IsRefusedWithAMessageAndTheDayStays()
        Dim form As New frmMain()
        Dim messages As New List(Of String)
        ' Mono's message box is a form of its own: the text it shows is noted and the box answered.
        Dim idle As EventHandler = Sub(s, e)
                                       Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                                       If box Is Nothing Then Return
                                       messages.Add(String.Join(" ", box.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                                       box.Close()
                                   End Sub
        Try
            form.Show()
            form.cboLogicalDayDuration_Hours.Text = "3"
            AddHandler Application.Idle, idle
            form.cboLogicalDayDuration_Hours.Text = "30"

            Assert.Equal(New TimeSpan(3, 0, 0), form.ultraCalendarInfo1.LogicalDayDuration)
            Assert.Equal(6, form.ultraDayView1.TimeSlots.Count)
            Assert.Single(messages)
        Finally
            RemoveHandler Application.Idle, idle
            form.tmrCurrentTime.Stop()
            form.Close()
        End Try
    End Sub

End Class
