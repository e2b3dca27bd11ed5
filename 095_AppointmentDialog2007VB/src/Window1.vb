Imports Infragistics.Win.UltraWinSchedule

Partial Public Class frmTestApp

#Region "Constructor/Load"
    ''' <summary>
    ''' Standard Main method.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Starts the message loop on the My.Forms default instance. The STAThread attribute is
        ' required for Windows Forms controls.
        System.Windows.Forms.Application.Run(My.Forms.frmTestApp)
    End Sub

    Public Sub New()
        ' 
        ' Required for Windows Form Designer support.
        ' 
        InitializeComponent()
    End Sub

#End Region

#Region "Hook UltraCalendarInfo Events"
    ''' <summary>
    ''' This event is fired when the appointment dialog is being displayed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ultraCalendarInfo1_BeforeDisplayAppointmentDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.DisplayAppointmentDialogEventArgs) Handles ultraCalendarInfo1.BeforeDisplayAppointmentDialog

        ' cancel the event  so it doesn't show the standard appointment dialog, 
        ' and show the new one instead
        e.Cancel = True
        If e.Cancel Then
            Dim dlg As New AppointmentDialog2007()
            dlg.Show(e.Appointment, ultraCalendarInfo1, ultraCalendarLook1)
        End If

    End Sub

#End Region

#Region "Form Load"
    Private Sub frmTestApp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim lblAppearance As Infragistics.Win.AppearanceBase = lblDescription.Appearance
        ' Colors come from the default Outlook 2007 scheme, so the header label and splitter
        ' follow the Office2007 view style set on ultraCalendarLook1.
        Dim scheme As Infragistics.Win.UltraWinSchedule.Outlook2007ColorScheme = ultraCalendarLook1.Outlook2007ColorSchemes.DefaultScheme
        Splitter1.BackColor = scheme.SelectedTimeSlotBackColor
        lblAppearance.BackColor = scheme.HeaderBackColor
        lblAppearance.BackColor2 = scheme.HeaderBackColor2
        lblAppearance.BorderColor = scheme.BaseColor
        ' The selected time slot color is reused for the label text, so the text matches the
        ' splitter.
        lblAppearance.ForeColor = scheme.SelectedTimeSlotBackColor
        lblAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        lblAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' The description is built from two resource strings separated by a blank line.
        Dim instructions As String = My.Resources.DescriptionPart1
        instructions += Environment.NewLine
        instructions += Environment.NewLine
        instructions += My.Resources.DescriptionPart2

        lblDescription.Text = instructions

        ' Adds one sample appointment, today from 9:00 to 10:00, so there is something to
        ' open.
        ultraCalendarInfo1.Appointments.Add(System.DateTime.Today.AddHours(9), System.DateTime.Today.AddHours(10), My.Resources.Appointment)
        ultraCalendarLook1.SelectedAppointmentAppearance.BorderColor = Color.Black
        ' Enable the calendar for Recurring Appointments
        ultraCalendarInfo1.AllowRecurringAppointments = True


    End Sub
#End Region

End Class

''' <summary>
''' An instance of this class will be stored in the Appointment.ExtendedProperties
''' collection by the AppointmentDialog when the 'Show More Options' button 
''' is clicked.
''' </summary>
<Serializable()> _
Public Class ExtendedAppointmentInfo

    ' the appointment contained by this class' instance of ExtendedAppointmentInfo
    ' will be serialized implicitly when the ExtendedAppointmentInfo instance is serialized
    Private _appointment As Appointment = Nothing

    ' all other non-UI data stored in the Appointment.ExtendedProperties collection 
    ' pertaining to the appointment should be encapsulated within an instance of this class
    Private _category As AppointmentCategory = Nothing
    Private _startTimeZoneName As String = String.Empty
    Private _endTimeZoneName As String = String.Empty

    ''' <summary>
    ''' With this constructor Appointment stays Nothing, so InitializeFrom never changes an
    ''' appearance.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal appointment As Appointment)
        _appointment = appointment
    End Sub

    ''' <summary>
    ''' Read-only: the appointment is fixed at construction.
    ''' </summary>
    Public ReadOnly Property Appointment() As Appointment
        Get
            Return _appointment
        End Get
    End Property

    Public Property Category() As AppointmentCategory
        Get
            Return _category
        End Get
        Set(ByVal value As AppointmentCategory)
            _category = value
        End Set
    End Property

    Public Property StartTimeZoneName() As String
        Get
            Return _startTimeZoneName
        End Get
        Set(ByVal value As String)
            _startTimeZoneName = value
        End Set
    End Property

    Public Property EndTimeZoneName() As String
        Get
            Return _endTimeZoneName
        End Get
        Set(ByVal value As String)
            _endTimeZoneName = value
        End Set
    End Property

    ''' <summary>
    ''' Copies the category and time zone names but keeps this instance's appointment. A Nothing
    ''' source changes nothing.
    ''' </summary>
    Public Sub InitializeFrom(ByVal source As ExtendedAppointmentInfo)

        If Not (source Is Nothing) Then
            ' The category object is shared with the source, not copied.
            Me._category = source._category
            Me._startTimeZoneName = source._startTimeZoneName
            Me._endTimeZoneName = source._endTimeZoneName

            ' Apply any changes to an appearing appointment's look
            ' this should occur as a result of a category change
            If Not _appointment Is Nothing AndAlso Not _category Is Nothing Then
                ' A Nothing category leaves the appointment's current appearance as it is.
                _appointment.Appearance = _category.Appearance
            End If

        End If

    End Sub



End Class

''' <summary>
''' Simple data class containing information about an appointment's category
''' </summary>
<Serializable()> _
Public Class AppointmentCategory

    Private _name As String = String.Empty
    ''' <summary>
    ''' Each instance starts with its own Appearance. The read-only property returns that same
    ''' object, so changes made through it restyle the category.
    ''' </summary>
    Private _appearance As New Infragistics.Win.Appearance()

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Colors are taken from an Outlook 2007 scheme built on baseColor, with a vertical
    ''' gradient.
    ''' </summary>
    Public Sub New(ByVal name As String, ByVal baseColor As Color)
        _name = name
        Dim scheme As Outlook2007ColorScheme = New Outlook2007ColorScheme(baseColor)
        _appearance.BackColor = scheme.AppointmentBackColor
        _appearance.BackColor2 = scheme.AppointmentBackColor2
        _appearance.BorderColor = scheme.AppointmentBorderColor
        _appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical

    End Sub

    Public Shared Function CreateHolidayCategory() As AppointmentCategory
        ' The private _name can be set here because this initializer runs inside the class.
        ' Name has no setter.
        Dim appointmentCategory As New AppointmentCategory() With {._name = "Holiday"}
        Dim scheme As Outlook2007ColorScheme = New Outlook2007ColorScheme(Color.Empty)
        appointmentCategory._appearance.BackColor = scheme.HolidayBackColor
        appointmentCategory._appearance.BackColor2 = scheme.HolidayBackColor2
        appointmentCategory._appearance.BorderColor = scheme.HolidayBorderColor
        appointmentCategory._appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Return appointmentCategory
    End Function

    Public ReadOnly Property Name() As String
        Get
            Return _name
        End Get
    End Property

    Public ReadOnly Property Appearance() As Infragistics.Win.Appearance
        Get
            Return _appearance
        End Get
    End Property

End Class

''' <summary>
''' Stateless shared helpers. The text helpers read the current culture or the localized
''' resources on each call.
''' </summary>
Friend Class Utilities


    ''' <summary>
    ''' This can be used to get a format string using the L and M patterns of
    ''' the LongTimePattern in the CurrentCulture when the
    ''' UltraTimeZoneEditor has AllowTimeList set to false.
    ''' </summary>
    Friend Shared ReadOnly Property TimeFormatString() As String
        Get
            ' Drops the seconds from the long time pattern. Removing ":s" turns "h:mm:ss tt"
            ' into "h:mms tt", and removing the remaining "s" gives "h:mm tt". Any other "s"
            ' in the pattern is removed as well.
            Return System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.LongTimePattern().Replace(":s", String.Empty).Replace("s", String.Empty)
        End Get
    End Property

    ''' <summary>
    ''' Gets the total number of days in the specified date's month.
    ''' </summary>
    ''' <param name="theDate"></param>
    ''' <returns></returns>
    Friend Shared Function GetTotalNumberOfDaysInMonth(ByVal theDate As System.DateTime) As Integer
        Dim totalDays As Integer = 0
        ' Always uses the Gregorian calendar, whatever calendar the current culture uses.
        ' February of a leap year gives 29.
        Dim calendar As System.Globalization.Calendar = New System.Globalization.GregorianCalendar
        totalDays = calendar.GetDaysInMonth(theDate.Year, theDate.Month)
        Return totalDays
    End Function

    ''' <summary>
    ''' Returns the days of the week procedure according to the current culture
    ''' info.
    ''' </summary>
    Friend Shared ReadOnly Property DaysOfWeek() As String()
        Get
            ' DayNames starts at Sunday, so it can be indexed by a DayOfWeek value.
            Return System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.DayNames()
        End Get
    End Property

    ''' <summary>
    ''' Returns the months of the year procedure according to the current culture
    ''' info.
    ''' </summary>
    Friend Shared ReadOnly Property MonthsOfYear() As String()
        Get
            ' MonthNames has 13 entries, the last one for 13-month calendars. Only the first
            ' 12 are copied.
            Dim retVal() As String = New String(11) {}
            Dim monthNames() As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.MonthNames()
            Dim i As Integer
            For i = 0 To 11
                retVal(i) = monthNames(i)
            Next i
            Return retVal
        End Get
    End Property

    ''' <summary>
    ''' Formats a time span for display in an appropriate format
    ''' </summary>
    ''' <param name="timeSpan">Time span to be formatted</param>
    ''' <returns></returns>
    Friend Shared Function FormatTimeSpan(ByVal timeSpan As TimeSpan, ByVal encloseInParentheses As Boolean) As String

        ' minutes keeps its sign while the larger units are absolute values. A month counts as
        ' 30 days.
        Dim minutes As Double = timeSpan.TotalMinutes
        Dim hours As Double = Math.Abs(timeSpan.TotalHours)
        Dim days As Double = Math.Abs(timeSpan.TotalDays)
        Dim weeks As Double = Math.Abs(days / 7)
        Dim months As Double = Math.Abs(days / 30)
        Dim formattedTimeSpanString As String = String.Empty

        ' A zero span keeps this text, because every unit test below fails and the minutes
        ' branch needs a non-zero value.
        If minutes = 0 Then
            formattedTimeSpanString = "0 " & My.Resources.Minutes
        End If

        Dim formatSpecifier As String = "f0"
        ' Units are tried from largest to smallest and the first one IsFormattable accepts
        ' wins. For example, 30 days gives "1 month" rather than weeks, and 14 days gives "2
        ' weeks". 10 days gives "10 days" because 1.43 weeks is not a quarter step, and 90
        ' minutes gives "1.5 hours".
        If Utilities.IsFormattable(months, formatSpecifier) Then
            formattedTimeSpanString = months.ToString(formatSpecifier) & " " & My.Resources.Month
            If months > 1 Then
                formattedTimeSpanString += My.Resources.PluralS
            End If

        ElseIf Utilities.IsFormattable(weeks, formatSpecifier) Then
            formattedTimeSpanString = weeks.ToString(formatSpecifier) & " " & My.Resources.Week
            If weeks > 1 Then
                formattedTimeSpanString += My.Resources.PluralS
            End If
        ElseIf Utilities.IsFormattable(days, formatSpecifier) Then
            formattedTimeSpanString = days.ToString(formatSpecifier) & " " & My.Resources.Day
            If days > 1 Then
                formattedTimeSpanString += My.Resources.PluralS
            End If
        ElseIf Utilities.IsFormattable(hours, formatSpecifier) Then
            formattedTimeSpanString = hours.ToString(formatSpecifier) & " " & My.Resources.Hour
            If hours > 1 Then
                formattedTimeSpanString += My.Resources.PluralS
            End If
        ElseIf minutes <> 0 Then
            formattedTimeSpanString = minutes.ToString("f0") & " " & My.Resources.Minute
            If minutes > 1 Then
                formattedTimeSpanString += My.Resources.PluralS
            End If
        End If

        If encloseInParentheses = True Then
            formattedTimeSpanString = "(" + formattedTimeSpanString + ")"
        End If

        Return formattedTimeSpanString

    End Function

    ''' <summary>
    ''' Determines is a value can be formatted as a string using the F0 specifier
    ''' </summary>
    ''' <param name="value">A value convertible to a string using the F0 format specifier</param>
    ''' <returns>True if the value can be formatted; false otherwise</returns>
    Private Shared Function IsFormattable(ByVal value As Double, ByRef formatSpecifier As String) As Boolean

        ' Overwrites the caller's specifier on every call: whole numbers get f0, halves f1,
        ' quarters f2. Values below 1 are never accepted, so the next smaller unit is tried
        ' instead.
        formatSpecifier = "f0"

        Dim retVal As Boolean = False
        Dim canFormat As Boolean = False

        If value < 1 Then
            retVal = False
        ElseIf value Mod 1 = 0 Then
            canFormat = True
            formatSpecifier = "f0"
        ElseIf value Mod 0.5 = 0 Then
            canFormat = True
            formatSpecifier = "f1"
        ElseIf (value Mod 0.25 = 0) Or (value Mod 0.75 = 0) Then
            canFormat = True
            formatSpecifier = "f2"
        End If

        retVal = canFormat

        Return retVal
    End Function

    Friend Shared Function ParseTimeSpan(ByVal value As String, ByRef timeSpan As TimeSpan) As Boolean

        timeSpan = TimeSpan.Zero

        If value Is Nothing Then
            Return False
        End If

        ' Ensure value contains an interval
        '
        If Not (value.IndexOf(My.Resources.Minute) > -1 Or value.IndexOf(My.Resources.Hour) > -1 Or value.IndexOf(My.Resources.Day) > -1 Or value.IndexOf(My.Resources.Week) > -1 Or value.IndexOf(My.Resources.Month) > -1 Or value.IndexOf(My.Resources.Year) > -1) Then
            Return False
        End If

        Dim processedValue As String = value
        Dim minutes As Boolean = False
        Dim hours As Boolean = False
        Dim days As Boolean = False
        Dim weeks As Boolean = False
        Dim months As Boolean = False
        Dim years As Boolean = False

        ' Only the first unit found, in this order, is used. The singular word also matches
        ' its plural, so "2 weeks" becomes "2 s" after removal, and "2" once "s" and spaces
        ' are stripped.
        If value.IndexOf(My.Resources.Minute) > -1 Then
            processedValue = processedValue.Replace(My.Resources.Minute, String.Empty)
            minutes = True
        ElseIf value.IndexOf(My.Resources.Hour) > -1 Then
            processedValue = processedValue.Replace(My.Resources.Hour, String.Empty)
            hours = True
        ElseIf value.IndexOf(My.Resources.Day) > -1 Then
            processedValue = processedValue.Replace(My.Resources.Day, String.Empty)
            days = True
        ElseIf value.IndexOf(My.Resources.Week) > -1 Then
            processedValue = processedValue.Replace(My.Resources.Week, String.Empty)
            weeks = True
        ElseIf value.IndexOf(My.Resources.Month) > -1 Then
            processedValue = processedValue.Replace(My.Resources.Month, String.Empty)
            months = True
        ElseIf value.IndexOf(My.Resources.Year) > -1 Then
            processedValue = processedValue.Replace(My.Resources.Year, String.Empty)
            years = True
        End If

        ' remove everything but the numbers -- useful for parsing
        ' the input in many locales
        processedValue = processedValue.Replace("s", String.Empty)
        processedValue = processedValue.Replace(" ", String.Empty)

        Try
            Dim multiplier As Double = Convert.ToDouble(processedValue)

            If minutes Then
                timeSpan = TimeSpan.FromMinutes(multiplier)
            ElseIf hours Then
                timeSpan = TimeSpan.FromHours(multiplier)
            ElseIf days Then
                timeSpan = TimeSpan.FromDays(multiplier)
            ElseIf weeks Then
                timeSpan = TimeSpan.FromDays(multiplier * 7)
            ElseIf months Then
                ' Months and years are fixed at 30 and 365 days, matching the 30-day month in
                ' FormatTimeSpan.
                timeSpan = TimeSpan.FromDays(multiplier * 30)
            ElseIf years Then
                timeSpan = TimeSpan.FromDays(multiplier * 365)
            End If

            Return True
        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Gets the occurrence of the day of week in the month for the
    ''' entered date.
    ''' </summary>
    ''' <param name="theDate">Date</param>
    ''' <returns>Occurrence of Day in the Month for a given date</returns>
    Friend Shared Function GetOccurrenceOfDayInMonth(ByVal theDate As System.DateTime) As RecurrencePatternOccurrenceOfDayInMonth

        ' The time of day is ignored. A fourth occurrence returns Fourth even when it is also
        ' the last one in the month.
        Dim retVal As RecurrencePatternOccurrenceOfDayInMonth
        Dim firstDayOfMonth As New System.DateTime(theDate.Year, theDate.Month, 1, 0, 0, 0)
        Dim thisDate As System.DateTime = firstDayOfMonth
        Dim springBack As System.DateTime = firstDayOfMonth

        ' Find the 1st occurrence of the day of week
        ' in the month.
        '
        Dim i As Integer = 1
        ' The first occurrence of any weekday falls on day 1 to 7, so this loop ends within
        ' seven steps.
        While Not i > 7
            If thisDate.DayOfWeek = theDate.DayOfWeek Then
                Exit While
            End If
            thisDate = thisDate.AddDays(1)
            i = i + 1
        End While

        ' If the passed date is the 1st occurrence of the
        ' its day of week, return first
        '
        If thisDate.Date = theDate.Date Then
            retVal = RecurrencePatternOccurrenceOfDayInMonth.First
        Else

            ' find the second, if the date is the second drop out
            '
            springBack = thisDate.Date
            ' Later occurrences lie 7, 14 and 21 days after the first. In a month starting on
            ' a Monday, Monday the 15th is 14 days after the 1st and gives Third.
            springBack = springBack.AddDays(7)

            If springBack.Month <> theDate.Month Then
                retVal = RecurrencePatternOccurrenceOfDayInMonth.Last
            ElseIf springBack = theDate.Date Then
                retVal = RecurrencePatternOccurrenceOfDayInMonth.Second

            Else

                ' is this the 3rd occurrence of the day in the month?
                '
                springBack = thisDate.Date
                springBack = springBack.AddDays(14)

                If springBack.Month <> theDate.Month Then
                    retVal = RecurrencePatternOccurrenceOfDayInMonth.Last
                ElseIf springBack = theDate.Date Then
                    retVal = RecurrencePatternOccurrenceOfDayInMonth.Third
                Else

                    ' is this the 4th occurrence of the day in the month?
                    '
                    springBack = thisDate.Date
                    springBack = springBack.AddDays(21)

                    If springBack.Month <> theDate.Month Then
                        retVal = RecurrencePatternOccurrenceOfDayInMonth.Last
                    ElseIf springBack = theDate.Date Then
                        retVal = RecurrencePatternOccurrenceOfDayInMonth.Fourth
                    Else

                        ' A date past the fourth occurrence, the 29th to the 31st, is the
                        ' fifth occurrence and is reported as Last.
                        retVal = RecurrencePatternOccurrenceOfDayInMonth.Last

                    End If

                End If

            End If

        End If

        Return retVal
    End Function

    ''' <summary>
    ''' Determines the minimum number of days of a week in which an appointment can
    ''' occur.
    ''' </summary>
    ''' <param name="daysOfWeek">Bit-field recurrence pattern specifying the days of the week on which the specified recurring appointment can occur</param>
    ''' <returns></returns>
    Friend Shared Function GetShortestDurationFromDaysOfWeek(ByVal daysOfWeek As RecurrencePatternDaysOfWeek) As TimeSpan

        ' Reads bit i as DayOfWeek value i, the same mapping
        ' GetRecurrencePatternDaysOfWeekFromDayOfWeek uses.
        Dim i As Integer
        Dim daysOfTheWeek As Boolean() = New Boolean(14) {}
        For i = 0 To 13
            daysOfTheWeek(i) = False
        Next i
        For i = 0 To 6
            Dim bit As Integer = CType(Math.Pow(CType(2, Double), CType(i, Double)), Integer)
            daysOfTheWeek(i) = (CType(daysOfWeek, Integer) And bit) = bit
        Next i

        ' The week is repeated in slots 7 to 13, so the gap that wraps past Saturday to the
        ' next chosen day is measured as well.
        For i = 7 To 13
            daysOfTheWeek(i) = daysOfTheWeek(i - 7)
        Next i

        Dim first As Integer = -1
        ' With one selected day the only gap is the 7-day wrap, and with none the result stays
        ' 7. Monday and Friday give gaps of 4 and 3, so the result is 3 days.
        Dim minimumDifference As Integer = 7
        For i = 0 To 13
            If daysOfTheWeek(i) Then
                If daysOfTheWeek(i) AndAlso first = -1 Then
                    first = i
                ElseIf daysOfTheWeek(i) AndAlso first >= 0 Then
                    Dim current As Integer = i - first
                    minimumDifference = Math.Min(minimumDifference, current)
                    first = i
                End If
            End If
        Next i

        Return New TimeSpan(minimumDifference, 0, 0, 0)
    End Function

    Friend Shared Function GetRecurrencePatternDaysOfWeekFromDayOfWeek(ByVal dayOfWeek As System.DayOfWeek) As RecurrencePatternDaysOfWeek
        Dim dow As Integer = CInt(dayOfWeek)
        ' Sunday (0) maps to 1 and Saturday (6) maps to 64.
        Return CType(CInt(Math.Pow(2, dow)), RecurrencePatternDaysOfWeek)
    End Function

    ''' <summary>
    ''' Compares two AppointmentRecurrences for semantic equality
    ''' </summary>
    ''' <param name="recurrence1"></param>
    ''' <param name="recurrence2"></param>
    ''' <returns></returns>
    Friend Shared Function AreRecurrencesEqual(ByVal recurrence1 As AppointmentRecurrence, ByVal recurrence2 As AppointmentRecurrence) As Boolean

        ' Two Nothing values are equal, and exactly one Nothing is unequal.
        If recurrence1 Is Nothing AndAlso recurrence2 Is Nothing Then
            Return True
        ElseIf recurrence1 Is Nothing AndAlso Not recurrence2 Is Nothing Or recurrence2 Is Nothing AndAlso Not recurrence1 Is Nothing Then
            Return False

        ElseIf recurrence1.OccurrenceStartTime = recurrence2.OccurrenceStartTime AndAlso recurrence1.OccurrenceDuration.TotalMinutes = recurrence2.OccurrenceDuration.TotalMinutes AndAlso recurrence1.PatternDayOfMonth = recurrence2.PatternDayOfMonth AndAlso recurrence1.PatternDaysOfWeek = recurrence2.PatternDaysOfWeek AndAlso recurrence1.PatternFrequency = recurrence2.PatternFrequency AndAlso recurrence1.PatternInterval = recurrence2.PatternInterval AndAlso recurrence1.PatternMonthOfYear = recurrence2.PatternMonthOfYear AndAlso recurrence1.PatternOccurrenceOfDayInMonth = recurrence2.PatternOccurrenceOfDayInMonth AndAlso recurrence1.PatternType = recurrence2.PatternType AndAlso recurrence1.RangeEndDate = recurrence2.RangeEndDate AndAlso recurrence1.RangeLimit = recurrence2.RangeLimit AndAlso recurrence1.RangeMaxOccurrences = recurrence2.RangeMaxOccurrences AndAlso recurrence1.RangeStartDate = _
         recurrence2.RangeStartDate Then
            ' Every listed pattern and range property must match. Properties not listed have
            ' no effect on the result.
            Return True
        Else
            Return False
        End If

    End Function

End Class
