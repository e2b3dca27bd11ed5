Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("AppointmentDialog2007_VB.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property Actions() As String
            Get
                Return ResourceManager.GetString("Actions", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Appointment() As String
            Get
                Return ResourceManager.GetString("Appointment", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AppointmentConflicts() As String
            Get
                Return ResourceManager.GetString("AppointmentConflicts", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AppointmentInThePast() As String
            Get
                Return ResourceManager.GetString("AppointmentInThePast", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AppointmentRecurrence() As String
            Get
                Return ResourceManager.GetString("AppointmentRecurrence", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AppointmentTimeInvalid() As String
            Get
                Return ResourceManager.GetString("AppointmentTimeInvalid", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AppTitle() As String
            Get
                Return ResourceManager.GetString("AppTitle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Blue() As String
            Get
                Return ResourceManager.GetString("Blue", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CalculatedThe() As String
            Get
                Return ResourceManager.GetString("CalculatedThe", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Categorize() As String
            Get
                Return ResourceManager.GetString("Categorize", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CategorizeTooltip() As String
            Get
                Return ResourceManager.GetString("CategorizeTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Close() As String
            Get
                Return ResourceManager.GetString("Close", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CloseTooltip() As String
            Get
                Return ResourceManager.GetString("CloseTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Daily() As String
            Get
                Return ResourceManager.GetString("Daily", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Day() As String
            Get
                Return ResourceManager.GetString("Day", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Days() As String
            Get
                Return ResourceManager.GetString("Days", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Delete() As String
            Get
                Return ResourceManager.GetString("Delete", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DeleteTooltip() As String
            Get
                Return ResourceManager.GetString("DeleteTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DescriptionPart1() As String
            Get
                Return ResourceManager.GetString("DescriptionPart1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DescriptionPart2() As String
            Get
                Return ResourceManager.GetString("DescriptionPart2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DurationCannotExceedFrequency() As String
            Get
                Return ResourceManager.GetString("DurationCannotExceedFrequency", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EndAfter() As String
            Get
                Return ResourceManager.GetString("EndAfter", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EndBy() As String
            Get
                Return ResourceManager.GetString("EndBy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EventCaption() As String
            Get
                Return ResourceManager.GetString("EventCaption", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Every() As String
            Get
                Return ResourceManager.GetString("Every", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EveryWeekday() As String
            Get
                Return ResourceManager.GetString("EveryWeekday", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ExplicitDay() As String
            Get
                Return ResourceManager.GetString("ExplicitDay", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property First() As String
            Get
                Return ResourceManager.GetString("First", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Fourth() As String
            Get
                Return ResourceManager.GetString("Fourth", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Green() As String
            Get
                Return ResourceManager.GetString("Green", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hour() As String
            Get
                Return ResourceManager.GetString("Hour", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hours() As String
            Get
                Return ResourceManager.GetString("Hours", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Last() As String
            Get
                Return ResourceManager.GetString("Last", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Minute() As String
            Get
                Return ResourceManager.GetString("Minute", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Minutes() As String
            Get
                Return ResourceManager.GetString("Minutes", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Month() As String
            Get
                Return ResourceManager.GetString("Month", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Monthly() As String
            Get
                Return ResourceManager.GetString("Monthly", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MsgConfirmDelete() As String
            Get
                Return ResourceManager.GetString("MsgConfirmDelete", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MsgSaveChanges() As String
            Get
                Return ResourceManager.GetString("MsgSaveChanges", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NoCategory() As String
            Get
                Return ResourceManager.GetString("NoCategory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NoEndDate() As String
            Get
                Return ResourceManager.GetString("NoEndDate", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property None() As String
            Get
                Return ResourceManager.GetString("None", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OkToRemoveVariances() As String
            Get
                Return ResourceManager.GetString("OkToRemoveVariances", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Options() As String
            Get
                Return ResourceManager.GetString("Options", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PatternDayOfMonthExceeds28() As String
            Get
                Return ResourceManager.GetString("PatternDayOfMonthExceeds28", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PluralS() As String
            Get
                Return ResourceManager.GetString("PluralS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Proofing() As String
            Get
                Return ResourceManager.GetString("Proofing", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Purple() As String
            Get
                Return ResourceManager.GetString("Purple", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Recurrence() As String
            Get
                Return ResourceManager.GetString("Recurrence", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property RecurrencePatternIsInvalid() As String
            Get
                Return ResourceManager.GetString("RecurrencePatternIsInvalid", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property RecurrenceTooltip() As String
            Get
                Return ResourceManager.GetString("RecurrenceTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Red() As String
            Get
                Return ResourceManager.GetString("Red", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Reminder() As String
            Get
                Return ResourceManager.GetString("Reminder", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ReminderTooltip() As String
            Get
                Return ResourceManager.GetString("ReminderTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Save() As String
            Get
                Return ResourceManager.GetString("Save", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SaveAndClose() As String
            Get
                Return ResourceManager.GetString("SaveAndClose", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SaveAndCloseTooltip() As String
            Get
                Return ResourceManager.GetString("SaveAndCloseTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SaveTooltip() As String
            Get
                Return ResourceManager.GetString("SaveTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Scheduling() As String
            Get
                Return ResourceManager.GetString("Scheduling", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SchedulingTooltip() As String
            Get
                Return ResourceManager.GetString("SchedulingTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Second() As String
            Get
                Return ResourceManager.GetString("Second", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Show() As String
            Get
                Return ResourceManager.GetString("Show", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ShowAppointment() As String
            Get
                Return ResourceManager.GetString("ShowAppointment", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ShowAppointmentTooltip() As String
            Get
                Return ResourceManager.GetString("ShowAppointmentTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Silver() As String
            Get
                Return ResourceManager.GetString("Silver", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Spelling() As String
            Get
                Return ResourceManager.GetString("Spelling", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SpellingTooltip() As String
            Get
                Return ResourceManager.GetString("SpellingTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Subject() As String
            Get
                Return ResourceManager.GetString("Subject", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Third() As String
            Get
                Return ResourceManager.GetString("Third", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property TimeZones() As String
            Get
                Return ResourceManager.GetString("TimeZones", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property TimeZonesTooltip() As String
            Get
                Return ResourceManager.GetString("TimeZonesTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Untitled() As String
            Get
                Return ResourceManager.GetString("Untitled", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Week() As String
            Get
                Return ResourceManager.GetString("Week", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Weekday() As String
            Get
                Return ResourceManager.GetString("Weekday", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WeekendDay() As String
            Get
                Return ResourceManager.GetString("WeekendDay", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Weekly() As String
            Get
                Return ResourceManager.GetString("Weekly", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Weeks() As String
            Get
                Return ResourceManager.GetString("Weeks", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Year() As String
            Get
                Return ResourceManager.GetString("Year", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Yearly() As String
            Get
                Return ResourceManager.GetString("Yearly", resourceCulture)
            End Get
        End Property
        '''<summary>
        '''  Looks up a localized string similar to years.
        '''</summary>
        Friend ReadOnly Property Years() As String
            Get
                Return ResourceManager.GetString("Years", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to months.
        '''</summary>
        Friend ReadOnly Property Months() As String
            Get
                Return ResourceManager.GetString("Months", resourceCulture)
            End Get
        End Property
        
    End Module
End Namespace
