' Tests the calendar MDI child by showing it, reading its non-public controls through reflection,
' and checking how they are laid out and wired to the print document. The shared Member helper
' fetches those controls by property name, and MoreItemsTests uses it as well. Each test shows the
' form before reading sizes or UI elements, and closes it in Finally so a failed assertion still
' removes the window.
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTabControl
Imports PrintPreview_Basic_Features
Imports Xunit

Public Class CalendarMdiChildTests

    ''' <summary>
    ''' Looks up name as a non-public instance property on the runtime type and casts the value to
    ''' T. A wrong name makes GetProperty return Nothing, and the call then throws
    ''' NullReferenceException; a wrong T throws InvalidCastException.
    ''' </summary>
    Friend Shared Function Member(Of T)(ByVal form As Object, ByVal name As String) As T
        Return CType(form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form, Nothing), T)
    End Function

    <Fact>
    Public Sub Load_SizesTheMonthCalendarToOneMonth()
        Dim form As New CalendarMdiChild()
        Try
            form.Show()
            Dim months = Member(Of UltraMonthViewMulti)(form, "ultraMonthViewMulti1")
            ' GetControlSize(1, 1) gives the size of a one-by-one month grid, so equal widths show
            ' the strip was sized to a single month; a plain new form also starts with no
            ' appointments.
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
            ' The form's ISupportPrint.PrintDocument is cast so its PrintStyle can be read after
            ' each tab change.
            Dim document = CType(CType(form, ISupportPrint).PrintDocument, UltraSchedulePrintDocument)
            ' Selecting the tabs in turn checks every mapping on a change, not just the initial
            ' state: Month gives Monthly, Week gives Weekly, Year gives TriFold and Day gives
            ' Daily.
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
        ' The True argument makes the constructor fill the calendar, and 220 appointments are
        ' expected.
        Dim form As New CalendarMdiChild(True)
        Try
            form.Show()
            Dim info = Member(Of UltraCalendarInfo)(form, "ultraCalendarInfo1")
            Assert.Equal(220, info.Appointments.Count)
            Dim document = CType(CType(form, ISupportPrint).PrintDocument, UltraSchedulePrintDocument)
            ' Assert.Same checks reference identity: the document prints the very calendar info,
            ' day view and month view the form shows, and a second read of PrintDocument returns
            ' the same instance.
            Assert.Same(info, document.CalendarInfo)
            Assert.Same(Member(Of UltraDayView)(form, "ultraDayView1"), document.TemplateDayView)
            Assert.Same(Member(Of UltraMonthViewMulti)(form, "ultraMonthViewMulti2"), document.TemplateMonthViewMulti)
            Assert.Same(document, CType(form, ISupportPrint).PrintDocument)
            For Each appointment As Appointment In info.Appointments
                ' Assert.InRange is inclusive, so every start must lie from ten days before today
                ' to 91 days after.
                Assert.InRange(appointment.StartDateTime, DateTime.Today.AddDays(-10), DateTime.Today.AddDays(91))
            Next
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MonthStrip_NumbersTheWeekHoldingJanuaryFirstAsWeekOne()
        Dim form As New CalendarMdiChild()
        Try
            form.Show()
            Dim months = Member(Of UltraMonthViewMulti)(form, "ultraMonthViewMulti1")
            ' Scrolls the strip (a wheel notch a month) until January is its first month.
            Dim onWheel = GetType(Control).GetMethod("OnMouseWheel", BindingFlags.NonPublic Or BindingFlags.Instance)
            ' The notch count is the number of months up to the next January, wrapped by Mod 12.
            ' In March, (13 - 3) Mod 12 = 10 notches; in January, 12 Mod 12 = 0, so there is no
            ' scrolling.
            For i As Integer = 1 To (13 - DateTime.Today.Month) Mod 12
                ' OnMouseWheel is protected on Control, so it is invoked by reflection; a delta of
                ' -120 is one notch downward.
                onWheel.Invoke(months, New Object() {New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120)})
            Next
            ' The target is this year's January 1 when it is already January, and next year's
            ' otherwise, matching where the scroll stops.
            Dim january As Date = New Date(DateTime.Today.Year + If(DateTime.Today.Month = 1, 0, 1), 1, 1)
            Dim numbers As New Dictionary(Of Date, String)
            Dim pending As New Stack(Of Infragistics.Win.UIElement)
            ' VerifyChildElements builds the element tree before the walk, so the week elements
            ' exist to be found.
            months.UIElement.VerifyChildElements()
            pending.Push(months.UIElement)
            ' Depth-first walk with an explicit stack; each WeekUIElement maps its week's first
            ' date to the text of its first child element, the week number.
            While pending.Count > 0
                Dim element = pending.Pop()
                Dim week = TryCast(element, Infragistics.Win.UltraWinSchedule.MonthViewMulti.WeekUIElement)
                If week IsNot Nothing Then numbers(week.Week.FirstDate) = CType(week.ChildElements(0), Infragistics.Win.TextUIElement).Text
                For Each child As Infragistics.Win.UIElement In element.ChildElements
                    pending.Push(child)
                Next
            End While
            ' Single throws unless exactly one displayed week spans January 1 within its seven
            ' days.
            Dim firstRow = numbers.Keys.Where(Function(d) d <= january AndAlso january < d.AddDays(7)).Single()
            ' The row holding January 1 must read 1, and the row one week later must read 2.
            Assert.Equal("1", numbers(firstRow))
            Assert.Equal("2", numbers(firstRow.AddDays(7)))
        Finally
            form.Close()
        End Try
    End Sub

End Class
