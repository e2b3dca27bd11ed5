' Round-trips calendar data through a temp file. The test adds an appointment with a description
' for Owner1, then writes and reads the data through the dialog's private StreamHelper (False for
' the export, True for the import, in that order). It then runs OnAfterLoadScheduleInfo. Finally
' it checks the description, Owner1's working-hour colour, and the matching node colour in the
' main form's calendar list.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTree
Imports WinSchedule_Print_Demo_VB
Imports Xunit

' Calendar data exported and imported again keeps the appointments' descriptions and the owners' colours.
Public Class CalendarDataTests

    <Fact>
    Public Sub ExportThenImport_KeepsTheDescriptionAndTheOwnersColour()
        PrintDemoTests.Run(
            Sub(main, child)
                Dim owner1 = child.CalendarInfo.Owners("Owner1")
                Dim colour = owner1.WorkingHourTimeSlotAppearance.BackColor
                child.CalendarInfo.Appointments.Add(New Appointment(Date.Today.AddHours(9), Date.Today.AddHours(10)) With {.Subject = "Dentist", .Description = "bring card", .Owner = owner1})
                ' GetTempFileName creates an empty file; Finally deletes it even if a step throws.
                Dim file = Path.GetTempFileName()
                Try
                    ' What Export and Import do once their file dialogs gave the file.
                    Dim streamHelper = GetType(CalendarInfoDialog).GetMethod("StreamHelper", BindingFlags.Instance Or BindingFlags.NonPublic)
                    streamHelper.Invoke(child, {False, file})
                    streamHelper.Invoke(child, {True, file})
                    ' Invoked by hand after the read; the last assertion checks the tree node
                    ' colour it is expected to restore.
                    GetType(CalendarInfoDialog).GetMethod("OnAfterLoadScheduleInfo", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(child, Nothing)
                Finally
                    IO.File.Delete(file)
                End Try
                Assert.Equal("bring card", child.CalendarInfo.Appointments.Cast(Of Appointment)().Single(Function(a) a.Subject = "Dentist").Description)
                Assert.Equal(colour, child.CalendarInfo.Owners("Owner1").WorkingHourTimeSlotAppearance.BackColor)
                Assert.Equal(colour, PrintDemoTests.Member(Of UltraTree)(main, "treCalendarList").GetNodeByKey("Owner1").Override.NodeAppearance.BackColor)
            End Sub)
    End Sub

End Class
