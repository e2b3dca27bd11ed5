Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Infragistics.Win.UltraWinSchedule.Samples.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property AnotherCalendar() As String
            Get
                Return ResourceManager.GetString("AnotherCalendar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppearanceFor() As String
            Get
                Return ResourceManager.GetString("AppearanceFor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppearancePropertiesFor() As String
            Get
                Return ResourceManager.GetString("AppearancePropertiesFor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appearances() As String
            Get
                Return ResourceManager.GetString("Appearances", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DateSettingsFor() As String
            Get
                Return ResourceManager.GetString("DateSettingsFor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Error_IntersectingEntry_1() As String
            Get
                Return ResourceManager.GetString("Error_IntersectingEntry_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Error_IntersectingEntry_2() As String
            Get
                Return ResourceManager.GetString("Error_IntersectingEntry_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Error_IntersectingEntry_3() As String
            Get
                Return ResourceManager.GetString("Error_IntersectingEntry_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Error_IntersectingEntry_4() As String
            Get
                Return ResourceManager.GetString("Error_IntersectingEntry_4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Error_NoDateSettings() As String
            Get
                Return ResourceManager.GetString("Error_NoDateSettings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Error_Remove() As String
            Get
                Return ResourceManager.GetString("Error_Remove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Error_RemoveAll() As String
            Get
                Return ResourceManager.GetString("Error_RemoveAll", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Error_RemoveAllDateSettings() As String
            Get
                Return ResourceManager.GetString("Error_RemoveAllDateSettings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Error_RemoveEntry() As String
            Get
                Return ResourceManager.GetString("Error_RemoveEntry", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Error_WorkingHoursDefined() As String
            Get
                Return ResourceManager.GetString("Error_WorkingHoursDefined", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OneCalendar() As String
            Get
                Return ResourceManager.GetString("OneCalendar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OwnerDate_Date() As String
            Get
                Return ResourceManager.GetString("OwnerDate_Date", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OwnerDayOfWeek_DayOfTheWeek() As String
            Get
                Return ResourceManager.GetString("OwnerDayOfWeek_DayOfTheWeek", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OwnerDayOfWeek_WorkDayEndTime() As String
            Get
                Return ResourceManager.GetString("OwnerDayOfWeek_WorkDayEndTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OwnerDayOfWeek_WorkDayStartTime() As String
            Get
                Return ResourceManager.GetString("OwnerDayOfWeek_WorkDayStartTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OwnerRecurring_Recurrence() As String
            Get
                Return ResourceManager.GetString("OwnerRecurring_Recurrence", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OwnerRecurring_RecurrenceDescription() As String
            Get
                Return ResourceManager.GetString("OwnerRecurring_RecurrenceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OwnerTimeSlot_IsWorkDay() As String
            Get
                Return ResourceManager.GetString("OwnerTimeSlot_IsWorkDay", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OwnerTimeSlot_TimeRangeAppearances() As String
            Get
                Return ResourceManager.GetString("OwnerTimeSlot_TimeRangeAppearances", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OwnerTimeSlot_WorkingHours() As String
            Get
                Return ResourceManager.GetString("OwnerTimeSlot_WorkingHours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RecurringDateSettings() As String
            Get
                Return ResourceManager.GetString("RecurringDateSettings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SaveChanges() As String
            Get
                Return ResourceManager.GetString("SaveChanges", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectFileLocation() As String
            Get
                Return ResourceManager.GetString("SelectFileLocation", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectTimeslots() As String
            Get
                Return ResourceManager.GetString("SelectTimeslots", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SettingsFor() As String
            Get
                Return ResourceManager.GetString("SettingsFor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SettingsForAll() As String
            Get
                Return ResourceManager.GetString("SettingsForAll", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TimeRange_Appearance() As String
            Get
                Return ResourceManager.GetString("TimeRange_Appearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TimeRangeAppearanceProperties() As String
            Get
                Return ResourceManager.GetString("TimeRangeAppearanceProperties", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TimeSlotAppearancesFor() As String
            Get
                Return ResourceManager.GetString("TimeSlotAppearancesFor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltips_CmdAdd() As String
            Get
                Return ResourceManager.GetString("Tooltips_CmdAdd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltips_CmdAddRecurrence() As String
            Get
                Return ResourceManager.GetString("Tooltips_CmdAddRecurrence", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltips_CmdClear() As String
            Get
                Return ResourceManager.GetString("Tooltips_CmdClear", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltips_CmdClearRecurrences() As String
            Get
                Return ResourceManager.GetString("Tooltips_CmdClearRecurrences", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltips_CmdRemove() As String
            Get
                Return ResourceManager.GetString("Tooltips_CmdRemove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltips_CmdRemoveRecurrence() As String
            Get
                Return ResourceManager.GetString("Tooltips_CmdRemoveRecurrence", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltips_DayView() As String
            Get
                Return ResourceManager.GetString("Tooltips_DayView", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltips_LstDaysOfWeek() As String
            Get
                Return ResourceManager.GetString("Tooltips_LstDaysOfWeek", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltips_MvmDates() As String
            Get
                Return ResourceManager.GetString("Tooltips_MvmDates", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltips_OptTimeRangeAppearances() As String
            Get
                Return ResourceManager.GetString("Tooltips_OptTimeRangeAppearances", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltips_OptWorkingHours() As String
            Get
                Return ResourceManager.GetString("Tooltips_OptWorkingHours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WorkingHour_NonWorkingHour() As String
            Get
                Return ResourceManager.GetString("WorkingHour_NonWorkingHour", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WorkingHour_WorkingHour() As String
            Get
                Return ResourceManager.GetString("WorkingHour_WorkingHour", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
