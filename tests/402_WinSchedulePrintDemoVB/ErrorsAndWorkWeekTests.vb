Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports WinSchedule_Print_Demo_VB
Imports Xunit

' An export to a locked file is reported, the work week moves a weekend active day to
' the week's first work day, and a colour change after the last calendar closed goes through.
Public Class ErrorsAndWorkWeekTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    <Fact>
    Public Sub ExportToALockedFile_IsReportedInAMessageBox()
        PrintDemoTests.Run(
            Sub(main, child)
                Dim file = Path.GetTempFileName()
                Dim shown As New List(Of String)
                ' The message box is modal: it is answered once it shows.
                Dim timer As New Timer() With {.Interval = 100}
                AddHandler timer.Tick, Sub()
                                           For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                               shown.Add(box.Text)
                                               box.Close()
                                           Next
                                       End Sub
                Try
                    Using locked As New FileStream(file, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                        timer.Start()
                        ' What Export does once its file dialog gave the file.
                        GetType(CalendarInfoDialog).GetMethod("StreamHelper", Flags).Invoke(child, {False, file})
                    End Using
                Finally
                    timer.Dispose()
                    IO.File.Delete(file)
                End Try
                Assert.Equal({"Export"}, shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub WorkWeek_WithASaturdayActive_MakesTheWeeksMondayActive()
        PrintDemoTests.Run(
            Sub(main, child)
                Dim info = child.CalendarInfo
                Dim saturday As New Date(2024, 6, 15)
                info.ActiveDay = info.GetDay(saturday, True)
                PrintDemoTests.ClickTool(child, "CalendarWorkWeek", True)
                ' The work-week selection is rebuilt from the message queue.
                Dim pending = GetType(CalendarInfoDialog).GetField("delayedWorkWeekSelection", Flags)
                Dim until = DateTime.Now.AddSeconds(10)
                While pending.GetValue(child) IsNot Nothing AndAlso DateTime.Now < until
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                End While
                Assert.Null(pending.GetValue(child))
                Assert.Equal(New Date(2024, 6, 10), info.ActiveDay.Date)
            End Sub)
    End Sub

    <Fact>
    Public Sub SystemColorsChange_AfterTheLastCalendarClosed_ReappliesTheColors()
        PrintDemoTests.Run(
            Sub(main, child)
                child.Close()
                Application.DoEvents()
                Assert.Null(main.ActiveMdiChild)
                Dim label = PrintDemoTests.Member(Of Infragistics.Win.Misc.UltraLabel)(main, "lblMyCalendars")
                label.BackColor = Color.Empty
                ' What the form does when the system colour scheme changes.
                GetType(MainDialog).GetMethod("OnSystemColorsChanged", Flags).Invoke(main, {EventArgs.Empty})
                Assert.Equal(Infragistics.Win.Office2003Colors.TearawayStrip, label.BackColor)
            End Sub)
    End Sub

End Class
