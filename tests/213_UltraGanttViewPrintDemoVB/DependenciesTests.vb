Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports UltraGanttViewPrintDemo_VB
Imports Xunit

' The dependencies the sample sets in code move their tasks where the links need them.
Public Class DependenciesTests

    <Fact>
    Public Sub Load_PushesEachBranchsTasksToTheirFinishToFinishAndStartToStartPredecessors()
        Dim form As New frmGanttViewPrintDemo()
        Try
            form.Show()
            Application.DoEvents()
            Dim calendar = DirectCast(GetType(frmGanttViewPrintDemo).GetField("ultraCalendarInfo1", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form), UltraCalendarInfo)
            For Each parent As Task In calendar.Tasks(0).Tasks
                Dim task112 = parent.Tasks(0).Tasks(1)
                Dim task121 = parent.Tasks(1).Tasks(0)
                Dim task122 = parent.Tasks(1).Tasks(1)
                Dim task123 = parent.Tasks(1).Tasks(2)
                ' 1.2.2 (6 days from today + 1) finishes with 1.2.3 (4 days from today + 5); 1.2.1 starts with 1.1.2.
                Assert.Equal(task123.EndDateTime, task122.EndDateTime)
                Assert.Equal(Date.Today.AddDays(3), task122.StartDateTime)
                Assert.Equal(task112.StartDateTime, task121.StartDateTime)
            Next
        Finally
            form.Close()
        End Try
    End Sub

End Class
