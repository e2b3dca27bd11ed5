' Checks that the calendar's first day of week survives a write and a read of the same file. The
' main form's combo is set to Thursday, and the child form's private StreamHelper writes the file
' (False). The combo then moves to Monday, StreamHelper reads the file back (True), and
' OnAfterLoadScheduleInfo runs before both the child's CalendarInfo and the combo are checked.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinEditors
Imports WinSchedule_Print_Demo_VB
Imports Xunit

' A calendar exported with Thursday as its first day of week imports with Thursday again.
Public Class FirstDayOfWeekTests

    <Fact>
    Public Sub ExportThenImport_KeepsTheFirstDayOfWeek()
        PrintDemoTests.Run(
            Sub(main, child)
                Dim combo = PrintDemoTests.Member(Of UltraComboEditor)(main, "cboFirstDayOfWeek")
                combo.Value = Infragistics.Win.UltraWinSchedule.FirstDayOfWeek.Thursday
                ' GetTempFileName creates an empty file, and the Finally block deletes it even
                ' when an invoked method throws.
                Dim file = Path.GetTempFileName()
                Try
                    ' What Export and Import do once their file dialogs gave the file.
                    Dim streamHelper = GetType(CalendarInfoDialog).GetMethod("StreamHelper", BindingFlags.Instance Or BindingFlags.NonPublic)
                    streamHelper.Invoke(child, {False, file})
                    ' Moving to Monday before the read means the Thursday asserts can pass only if
                    ' the read restores the value.
                    combo.Value = Infragistics.Win.UltraWinSchedule.FirstDayOfWeek.Monday
                    streamHelper.Invoke(child, {True, file})
                    ' The last assert expects the combo to show Thursday once this method has run
                    ' after the read.
                    GetType(CalendarInfoDialog).GetMethod("OnAfterLoadScheduleInfo", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(child, Nothing)
                Finally
                    IO.File.Delete(file)
                End Try
                ' The asserts come after the file is deleted, so they check the loaded state and
                ' not the file.
                Assert.Equal(Infragistics.Win.UltraWinSchedule.FirstDayOfWeek.Thursday, child.CalendarInfo.FirstDayOfWeek)
                Assert.Equal(Infragistics.Win.UltraWinSchedule.FirstDayOfWeek.Thursday, combo.Value)
            End Sub)
    End Sub

End Class
