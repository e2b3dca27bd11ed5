Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTabControl
Imports PrintPreview_Basic_Features
Imports Xunit

Public Class CalendarMdiChildTests

    Private Shared Function Member(Of T)(ByVal form As Object, ByVal name As String) As T
        Return CType(form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form, Nothing), T)
    End Function

    <Fact>
    Public Sub Load_SizesTheMonthCalendarToOneMonth()
        Dim form As New CalendarMdiChild()
        Try
            form.Show()
            Dim months = Member(Of UltraMonthViewMulti)(form, "ultraMonthViewMulti1")
            Assert.Equal(months.GetControlSize(1, 1).Width, months.Width)
            Assert.Equal(0, Member(Of UltraCalendarInfo)(form, "ultraCalendarInfo1").Appointments.Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SelectingATab_SetsThePrintStyleOfTheDocument()
        Dim form As New CalendarMdiChild()
        Try
            form.Show()
            Dim tabs = Member(Of UltraTabControl)(form, "ultraTabControl1")
            Dim document = CType(CType(form, ISupportPrint).PrintDocument, UltraSchedulePrintDocument)
            tabs.SelectedTab = tabs.Tabs("Month")
            Assert.Equal(SchedulePrintStyle.Monthly, document.PrintStyle)
            tabs.SelectedTab = tabs.Tabs("Week")
            Assert.Equal(SchedulePrintStyle.Weekly, document.PrintStyle)
            tabs.SelectedTab = tabs.Tabs("Year")
            Assert.Equal(SchedulePrintStyle.TriFold, document.PrintStyle)
            tabs.SelectedTab = tabs.Tabs("Day")
            Assert.Equal(SchedulePrintStyle.Daily, document.PrintStyle)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AutoGenerate_FillsTheSharedCalendar_WhichThePrintDocumentPrints()
        Dim form As New CalendarMdiChild(True)
        Try
            form.Show()
            Dim info = Member(Of UltraCalendarInfo)(form, "ultraCalendarInfo1")
            Assert.Equal(220, info.Appointments.Count)
            Dim document = CType(CType(form, ISupportPrint).PrintDocument, UltraSchedulePrintDocument)
            Assert.Same(info, document.CalendarInfo)
            Assert.Same(Member(Of UltraDayView)(form, "ultraDayView1"), document.TemplateDayView)
            Assert.Same(Member(Of UltraMonthViewMulti)(form, "ultraMonthViewMulti2"), document.TemplateMonthViewMulti)
            Assert.Same(document, CType(form, ISupportPrint).PrintDocument)
            For Each appointment As Appointment In info.Appointments
                Assert.InRange(appointment.StartDateTime, DateTime.Today.AddDays(-10), DateTime.Today.AddDays(91))
            Next
        Finally
            form.Close()
        End Try
    End Sub

End Class
