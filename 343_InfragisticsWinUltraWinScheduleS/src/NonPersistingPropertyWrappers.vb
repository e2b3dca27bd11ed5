' Wraps schedule owner settings and appearances in small classes shaped for a PropertyGrid.
' CreateInstance looks at the exact runtime type of an OwnerTimeSlotSettings object and returns
' the matching wrapper: day-of-week, specific date, recurring date or the plain base wrapper. The
' base wrapper shows working hours and time range appearances as read-only string lists, rebuilt
' from the live settings on every read. Subclasses add editable work-day start and end times, or a
' recurrence edited through a modal dialog. Setters write straight through to the wrapped settings
' object, so grid edits change it at once.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing
Imports System.Drawing.Design
Imports System.Windows.Forms
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinSchedule

#Region "Owner TimeSlot Settings"

''' <summary>
''' Base grid view of an OwnerTimeSlotSettings; the protected settings field is shared with every
''' subclass.
''' </summary>
Public Class OwnerTimeSlotSettingsPropertyGridWrapper

#Region "Private Members"

    ' The settings that this wrapper class represents.
    '
    Protected settings As OwnerTimeSlotSettings

#End Region ' Private Members

#Region "Constructor"
    ''' <summary>
    ''' Only the reference is stored; CreateInstance returns Nothing for a Nothing input instead of
    ''' reaching this constructor.
    ''' </summary>
    Public Sub New(ByVal settings As OwnerTimeSlotSettings)
        Me.settings = settings
    End Sub
#End Region ' Constructor

#Region "Public Properties"

#Region "Work Day Category"
    ''' <summary>
    ''' Read-only, so the grid shows the DefaultableBoolean but cannot change it through this
    ''' wrapper.
    ''' </summary>
    <Category("WorkDay"), LocalDescriptionAttribute("OwnerTimeSlot_IsWorkDay")> _
    Public ReadOnly Property IsWorkDay() As DefaultableBoolean
        Get
            Return settings.IsWorkDay
        End Get
    End Property
#End Region ' Work Day Category

#Region "Info Category"

    ''' <summary>
    ''' Cached across reads so the getter reuses one list object instead of allocating a new one
    ''' each time.
    ''' </summary>
    Private workingHourStrings As TimeRangesStringCollection
    <Category("Info"), LocalDescriptionAttribute("OwnerTimeSlot_WorkingHours"), TypeConverter(GetType(TimeRangesTypeConverter))> _
    Public ReadOnly Property WorkingHours() As TimeRangesStringCollection
        Get
            If workingHourStrings Is Nothing Then
                workingHourStrings = New TimeRangesStringCollection()
            End If

            'Added so we do not re-add duplicates
            workingHourStrings.Clear()

            ' The list is a snapshot of text; changing it does not change settings.WorkingHours.
            Dim workingHour As TimeRange
            ' Each TimeRange becomes a string through the TimeRange overload of Add, which calls
            ' ToString(True).
            For Each workingHour In settings.WorkingHours
                workingHourStrings.Add(workingHour)
            Next

            ' The same list instance is returned every time, so a caller holding an earlier
            ' reference sees the refreshed contents after the next read.
            Return workingHourStrings
        End Get
    End Property

    ''' <summary>
    ''' Second cached list, kept separate so reading one property does not clear the other.
    ''' </summary>
    Private timeRangeAppearancesStrings As TimeRangesStringCollection
    <Category("Info"), LocalDescriptionAttribute("OwnerTimeSlot_TimeRangeAppearances"), TypeConverter(GetType(TimeRangesTypeConverter))> _
    Public ReadOnly Property TimeRangeAppearances() As TimeRangesStringCollection
        Get
            If timeRangeAppearancesStrings Is Nothing Then
                timeRangeAppearancesStrings = New TimeRangesStringCollection()
            End If

            'Added so we do not re-add duplicates
            timeRangeAppearancesStrings.Clear()

            ' Only each appearance's TimeRange is listed; its appearance settings are not shown
            ' here.
            Dim timeRangeAppearance As TimeRangeAppearance
            For Each timeRangeAppearance In settings.TimeRangeAppearances
                timeRangeAppearancesStrings.Add(timeRangeAppearance.TimeRange)
            Next

            Return timeRangeAppearancesStrings
        End Get
    End Property

#End Region ' Info Category

#End Region ' Public Properties

#Region "Public Methods"

    ''' <summary>
    ''' Uses exact type equality, not TypeOf, so a class derived from one of the three settings
    ''' types gets the plain base wrapper. Example: an OwnerDateSettings goes to
    ''' OwnerDateSettingsPropertyGridWrapper, while any unlisted type goes to
    ''' OwnerTimeSlotSettingsPropertyGridWrapper.
    ''' </summary>
    Public Shared Function CreateInstance(ByVal settings As OwnerTimeSlotSettings) As OwnerTimeSlotSettingsPropertyGridWrapper
        If settings Is Nothing Then
            Return Nothing
        End If
        If settings.GetType() Is GetType(DayOfWeekSettings) Then
            Return New OwnerDayOfWeekSettingsPropertyGridWrapper(CType(settings, DayOfWeekSettings))
        End If
        If settings.GetType() Is GetType(OwnerDateSettings) Then
            Return New OwnerDateSettingsPropertyGridWrapper(CType(settings, OwnerDateSettings))
        End If
        If settings.GetType() Is GetType(OwnerRecurringDateSettings) Then
            Return New OwnerRecurringDateSettingsPropertyGridWrapper(CType(settings, OwnerRecurringDateSettings))
        End If
        Return New OwnerTimeSlotSettingsPropertyGridWrapper(settings)
    End Function

#End Region ' Public Methods

#Region "Private Nested Classes"

#Region "TimeRangesTypeConverter Class"
    ''' <summary>
    ''' Makes the string lists expandable in the grid, one child row per entry.
    ''' </summary>
    Public Class TimeRangesTypeConverter
        Inherits ExpandableCollectionConverter

        ''' <summary>
        ''' Child rows are named by zero-based index, e.g. "Me(0)", "Me(1)"; item and count are not
        ''' used.
        ''' </summary>
        Protected Overrides Function GetItemName(ByVal index As Integer, ByVal item As Object, ByVal count As Integer) As String
            Return String.Format("Me({0})", index)
        End Function



    End Class
#End Region ' TimeRangesTypeConverter Class

#Region "TimeRangesStringCollection Class"

    ''' <summary>
    ''' This editor removes the edit button, so the grid shows the list only as an expandable
    ''' summary.
    ''' </summary>
    <Editor(GetType(NoEllipsisTypeEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Class TimeRangesStringCollection
        Inherits List(Of String)

        ''' <summary>
        ''' Overload that accepts a TimeRange; the inherited Add(String) is still available for raw
        ''' text.
        ''' </summary>
        Public Overloads Sub Add(ByVal timeRange As TimeRange)
            MyBase.Add(timeRange.ToString(True))
        End Sub

        ''' <summary>
        ''' Summary text for the collapsed grid row. Worked cases: 0 items gives "(none)", 1 gives
        ''' "1 TimeRange", 3 gives "3 TimeRanges".
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim count As Integer = Me.Count
            Dim count2 As String = CStr(IIf(count > 1, "s", String.Empty))

            Return CStr(IIf(count = 0, "(none)", String.Format("{0} TimeRange{1}", count, count2)))
        End Function

    End Class
#End Region ' TimeRangesStringCollection Class

    ''' <summary>
    ''' Returning None tells the grid to show no drop-down or ellipsis button for the value.
    ''' </summary>
    Public Class NoEllipsisTypeEditor
        Inherits System.Drawing.Design.UITypeEditor

        Public Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
            Return System.Drawing.Design.UITypeEditorEditStyle.None
        End Function
    End Class

#End Region ' Private Nested Classes

End Class

#Region "DayOfWeek Settings"

''' <summary>
''' Adds work-day start and end times and the day of the week for a DayOfWeekSettings.
''' </summary>
Public Class OwnerDayOfWeekSettingsPropertyGridWrapper
    Inherits OwnerTimeSlotSettingsPropertyGridWrapper

#Region "Private Members"

    ' Our current settings.
    '
    Dim weekdaySettings As DayOfWeekSettings = Nothing

#End Region ' Private Members

#Region "Constructor"

    Public Sub New(ByVal dayOfWeekSettings As DayOfWeekSettings)
        MyBase.New(dayOfWeekSettings)
        ' Same object as the base settings field, kept under its specific type so the properties
        ' need no casts.
        Me.weekdaySettings = dayOfWeekSettings
    End Sub

#End Region ' Constructor

#Region "Public Properties"

#Region "Work Day Category"

    ''' <summary>
    ''' Get and Set go straight to the wrapped settings; the attributes choose the grid's converter
    ''' and drop-down editor for the time.
    ''' </summary>
    <Category("WorkDay"), LocalDescriptionAttribute("OwnerDayOfWeek_WorkDayStartTime"), TypeConverter(GetType(TimeTypeConverter)), Editor(GetType(TimeUIEditorDropdown), _
        GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property WorkDayStartTime() As Date
        Get
            Return weekdaySettings.WorkDayStartTime

        End Get
        Set(ByVal Value As Date)
            weekdaySettings.WorkDayStartTime = Value
        End Set
    End Property


    ''' <summary>
    ''' Same write-through pattern as WorkDayStartTime.
    ''' </summary>
    <Category("WorkDay"), LocalDescriptionAttribute("OwnerDayOfWeek_WorkDayEndTime"), TypeConverter(GetType(TimeTypeConverter)), Editor(GetType(TimeUIEditorDropdown), _
        GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property WorkDayEndTime() As Date
        Get
            Return weekdaySettings.WorkDayEndTime

        End Get
        Set(ByVal Value As Date)
            weekdaySettings.WorkDayEndTime = Value
        End Set
    End Property

#End Region ' Work Day Category

#Region "Info Category"

    ''' <summary>
    ''' Read-only: the day a DayOfWeekSettings applies to is not editable here.
    ''' </summary>
    <Category("Info"), LocalDescriptionAttribute("OwnerDayOfWeek_DayOfTheWeek")> _
    Public ReadOnly Property DayOfTheWeek() As System.DayOfWeek
        Get
            Return weekdaySettings.DayOfTheWeek
        End Get
    End Property

#End Region ' Info Category

#End Region ' Public Properties

End Class

#End Region ' DayOfWeek Settings

#Region "Date Settings"

''' <summary>
''' Adds the read-only date of an OwnerDateSettings.
''' </summary>
Public Class OwnerDateSettingsPropertyGridWrapper
    Inherits OwnerTimeSlotSettingsPropertyGridWrapper


#Region "Private Members"
    ''' <summary>
    ''' Typed copy of the reference held in the base settings field.
    ''' </summary>
    Private dateSettings As OwnerDateSettings = Nothing
#End Region ' Private Members

#Region "Constructor"

    Public Sub New(ByVal settings As OwnerDateSettings)
        MyBase.New(settings)
        dateSettings = settings
    End Sub

#End Region ' Constructor

#Region "Public Properties"

#Region "Info Category"

    ''' <summary>
    ''' With no DisplayName attribute, the grid labels this row with the property name as written.
    ''' </summary>
    <Category("Info"), LocalDescriptionAttribute("OwnerDate_Date")> _
    Public ReadOnly Property _Date() As Date
        Get
            Return dateSettings.Date
        End Get
    End Property
#End Region ' Info Category

#End Region ' Public Properties

End Class

#End Region ' Date Settings

#Region "Recurring Date Settings"

''' <summary>
''' Adds a recurrence description and an editable recurrence for an OwnerRecurringDateSettings.
''' </summary>
Public Class OwnerRecurringDateSettingsPropertyGridWrapper
    Inherits OwnerTimeSlotSettingsPropertyGridWrapper


#Region "Private Members"

    ''' <summary>
    ''' Typed copy of the reference held in the base settings field.
    ''' </summary>
    Private dateSettings As OwnerRecurringDateSettings = Nothing

#End Region ' Private Members

#Region "Constructor"

    Public Sub New(ByVal settings As OwnerRecurringDateSettings)
        MyBase.New(settings)
        dateSettings = settings
    End Sub

#End Region ' Constructor

#Region "Public Properties"

#Region "Info Category"

    ''' <summary>
    ''' Read-only text taken from the current recurrence, so it reflects edits made through
    ''' Recurrence.
    ''' </summary>
    <Category("Info"), LocalDescriptionAttribute("OwnerRecurring_RecurrenceDescription")> _
    Public ReadOnly Property Description() As String
        Get
            Return dateSettings.Recurrence.Description
        End Get
    End Property

#End Region ' Info Category

#Region "Recurrence Category"

    ''' <summary>
    ''' The setter never replaces the settings' recurrence object. Nothing resets it; any other
    ''' value is copied into the existing instance with InitializeFrom, so other references to it
    ''' stay valid.
    ''' </summary>
    <Category("Recurrence"), LocalDescriptionAttribute("OwnerRecurring_Recurrence"), Editor(GetType(RecurrenceTypeEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property Recurrence() As DateRecurrence
        Get
            Return dateSettings.Recurrence
        End Get
        Set(ByVal Value As DateRecurrence)
            If Value Is Nothing Then
                dateSettings.Recurrence.Reset()
            Else
                dateSettings.Recurrence.InitializeFrom(Value)
            End If
        End Set
    End Property

#End Region ' Recurrence Category

#End Region ' Public Properties

#Region "Private Methods"

    ''' <summary>
    ''' Under the ShouldSerialize naming convention, returning False marks the value as never
    ''' needing serialization, so the designer does not persist it.
    ''' </summary>
    Protected Function ShouldSerializeRecurrence() As Boolean
        Return False
    End Function

#End Region ' Private Methods

#Region "Nested Classes"

    ''' <summary>
    ''' Modal style makes the grid show an ellipsis button that calls EditValue.
    ''' </summary>
    Public Class RecurrenceTypeEditor
        Inherits System.Drawing.Design.UITypeEditor

        Public Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
            Return System.Drawing.Design.UITypeEditorEditStyle.Modal
        End Function

        ''' <summary>
        ''' A non-Nothing value whose exact type is not DateRecurrence is returned unchanged without
        ''' opening a dialog.
        ''' </summary>
        Public Overrides Function EditValue(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal value As Object) As Object
            If value Is Nothing Then
                Return Nothing
            End If

            If value.GetType Is GetType(DateRecurrence) Then
                Dim dateRecurrence As DateRecurrence = CType(value, DateRecurrence)

                ' Get the value from the recurrence dialog
                '
                Using frm As New RecurrenceDialog(dateRecurrence)
                    ' The outcome is read from frm.Result rather than the DialogResult that
                    ' ShowDialog returns.
                    frm.ShowDialog()
                    ' Only OK returns the dialog's recurrence, which then reaches the Recurrence
                    ' setter and is copied in. Any other result falls through to return the
                    ' original value.
                    Select Case frm.Result
                        Case RecurrenceDialogResult.OK
                            Return frm.DateRecurrence
                    End Select
                End Using
            End If

            ' Returning the original value leaves the grid's value unchanged.
            Return value
        End Function
    End Class
#End Region ' Nested Classes

End Class

#End Region ' Recurring Date Settings

#End Region ' Owner TimeSlot Settings

#Region "TimeRangeAppearance"
''' <summary>
''' Grid view of a single TimeRangeAppearance.
''' </summary>
Public Class TimeRangeAppearancePropertyGridWrapper

#Region "Private Members"
    ''' <summary>
    ''' Protected so derived wrappers can reach the wrapped appearance directly.
    ''' </summary>
    Protected _timeRangeAppearance As TimeRangeAppearance
#End Region ' Private Members

#Region "Constructor"
    Public Sub New(ByVal timeRangeAppearance As TimeRangeAppearance)
        _timeRangeAppearance = timeRangeAppearance

    End Sub
#End Region ' Constructor


#Region "Public Properties"

#Region "Info Category"

    ''' <summary>
    ''' Available to code but hidden from the grid and from designer serialization.
    ''' </summary>
    <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property TimeRange() As TimeRange
        Get
            Return _timeRangeAppearance.TimeRange
        End Get
    End Property

#End Region ' Info Category


    ''' <summary>
    ''' Friend access to the wrapped object for code in the same assembly.
    ''' </summary>
    Friend ReadOnly Property TimeRangeAppearance() As TimeRangeAppearance
        Get
            Return _timeRangeAppearance
        End Get
    End Property

#End Region ' Public Properties

#Region "Appearance"
    ''' <summary>
    ''' Read-only, so the grid cannot assign a different appearance object through this property.
    ''' </summary>
    <Category("Appearance"), LocalDescriptionAttribute("TimeRange_Appearance")> _
    Public ReadOnly Property Appearance() As Infragistics.Win.AppearanceBase
        Get
            Return _timeRangeAppearance.Appearance
        End Get
    End Property

#End Region ' Appearance

#Region "Public Methods"

    ''' <summary>
    ''' The resource template receives the range text from ToString(True) as its first argument.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Format(My.Resources.Resources.AppearancePropertiesFor, _timeRangeAppearance.TimeRange.ToString(True))
    End Function
#End Region ' Public Methods

End Class

#End Region ' TimeRangeAppearance

#Region "WorkingHourAppearance"
''' <summary>
''' Grid view of an owner's working-hour and non-working-hour time-slot appearances.
''' </summary>
Public Class WorkingHourAppearancePropertyGridWrapper
#Region "Private Members"
    ''' <summary>
    ''' Both properties read from this owner on every access.
    ''' </summary>
    Private scheduleOwner As Owner
#End Region ' Private Members
#Region "Constructor"
    Public Sub New(ByVal owner As Owner)
        Me.scheduleOwner = owner
    End Sub
#End Region ' Constructor

#Region "Public Properties"
    ''' <summary>
    ''' Read-only, so the property itself cannot be reassigned from the grid.
    ''' </summary>
    <Category("Appearance"), LocalDescriptionAttribute("WorkingHour_WorkingHour")> _
    Public ReadOnly Property WorkingHour() As Infragistics.Win.AppearanceBase
        Get
            Return scheduleOwner.WorkingHourTimeSlotAppearance
        End Get
    End Property


    ''' <summary>
    ''' Same read-only pattern as WorkingHour, for non-working hours.
    ''' </summary>
    <Category("Appearance"), LocalDescriptionAttribute("WorkingHour_NonWorkingHour")> _
    Public ReadOnly Property NonWorkingHour() As Infragistics.Win.AppearanceBase
        Get
            Return scheduleOwner.NonWorkingHourTimeSlotAppearance
        End Get
    End Property

#End Region ' Public Properties

#Region "Public Methods"

    ''' <summary>
    ''' The owner's display name comes from frmOwnerTimeSlotSettings.GetOwnerName and fills the
    ''' resource template.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim ownerName As String = frmOwnerTimeSlotSettings.GetOwnerName(scheduleOwner)
        Return String.Format(My.Resources.Resources.TimeSlotAppearancesFor, ownerName)
    End Function
#End Region ' Public Methods

End Class
#End Region ' WorkingHourAppearance
