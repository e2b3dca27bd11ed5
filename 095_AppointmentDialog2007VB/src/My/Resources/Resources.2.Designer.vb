Option Strict On
Option Explicit On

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
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Appointment.
        '''</summary>
        Friend ReadOnly Property Appointment() As String
            Get
                Return ResourceManager.GetString("Appointment", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to In this sample, you cannot edit the appointment settings on the day view. However, you can view all the appointment settings when you are adding or editing an appointment. 
        '''        To add a new appointment, double-click a time slot, select More Options from the More Actions menu, or press CTRL+ENTER. To edit an appointment, double-click (or right-click) the appointment on the calendar, select More Options from More Actions, or press CTRL+ENTER. The appointment dialog box appears..
        '''</summary>
        Friend ReadOnly Property DescriptionPart1() As String
            Get
                Return ResourceManager.GetString("DescriptionPart1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The appointment dialog lets you select alternative time zones and scheduling information for the appointment, such as the required resources or unavailable times.
        '''</summary>
        Friend ReadOnly Property DescriptionPart2() As String
            Get
                Return ResourceManager.GetString("DescriptionPart2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to minutes.
        '''</summary>
        Friend ReadOnly Property Minutes() As String
            Get
                Return ResourceManager.GetString("Minutes", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to minute.
        '''</summary>
        Friend ReadOnly Property Minute() As String
            Get
                Return ResourceManager.GetString("Minute", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to hours.
        '''</summary>
        Friend ReadOnly Property Hours() As String
            Get
                Return ResourceManager.GetString("Hours", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to hour.
        '''</summary>
        Friend ReadOnly Property Hour() As String
            Get
                Return ResourceManager.GetString("Hour", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to days.
        '''</summary>
        Friend ReadOnly Property Days() As String
            Get
                Return ResourceManager.GetString("Days", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to day.
        '''</summary>
        Friend ReadOnly Property Day() As String
            Get
                Return ResourceManager.GetString("Day", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to weeks.
        '''</summary>
        Friend ReadOnly Property Weeks() As String
            Get
                Return ResourceManager.GetString("Weeks", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to week.
        '''</summary>
        Friend ReadOnly Property Week() As String
            Get
                Return ResourceManager.GetString("Week", resourceCulture)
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
        '''  Looks up a localized string similar to year.
        '''</summary>
        Friend ReadOnly Property Year() As String
            Get
                Return ResourceManager.GetString("Year", resourceCulture)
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
        
        '''<summary>
        '''  Looks up a localized string similar to month.
        '''</summary>
        Friend ReadOnly Property Month() As String
            Get
                Return ResourceManager.GetString("Month", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to s.
        '''</summary>
        Friend ReadOnly Property PluralS() As String
            Get
                Return ResourceManager.GetString("PluralS", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to third.
        '''</summary>
        Friend ReadOnly Property [Third]() As String
            Get
                Return ResourceManager.GetString("Third", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to first.
        '''</summary>
        Friend ReadOnly Property First() As String
            Get
                Return ResourceManager.GetString("First", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to second.
        '''</summary>
        Friend ReadOnly Property Second() As String
            Get
                Return ResourceManager.GetString("Second", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to fourth.
        '''</summary>
        Friend ReadOnly Property Fourth() As String
            Get
                Return ResourceManager.GetString("Fourth", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to last.
        '''</summary>
        Friend ReadOnly Property [Last]() As String
            Get
                Return ResourceManager.GetString("Last", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No End Date.
        '''</summary>
        Friend ReadOnly Property NoEndDate() As String
            Get
                Return ResourceManager.GetString("NoEndDate", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to End After.
        '''</summary>
        Friend ReadOnly Property EndAfter() As String
            Get
                Return ResourceManager.GetString("EndAfter", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to End By.
        '''</summary>
        Friend ReadOnly Property EndBy() As String
            Get
                Return ResourceManager.GetString("EndBy", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
