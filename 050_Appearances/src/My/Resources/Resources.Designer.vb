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

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Appearances.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property ActiveDayAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("ActiveDayAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Activities() As String
            Get
                Return ResourceManager.GetString("Activities", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ActivitiesDescription() As String
            Get
                Return ResourceManager.GetString("ActivitiesDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AlternateMonthDayAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("AlternateMonthDayAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppearanceDescription() As String
            Get
                Return ResourceManager.GetString("AppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppearanceFor() As String
            Get
                Return ResourceManager.GetString("AppearanceFor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppearanceForAppointment() As String
            Get
                Return ResourceManager.GetString("AppearanceForAppointment", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppearanceForHoliday() As String
            Get
                Return ResourceManager.GetString("AppearanceForHoliday", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppearanceForNote() As String
            Get
                Return ResourceManager.GetString("AppearanceForNote", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppearanceForWeekOf() As String
            Get
                Return ResourceManager.GetString("AppearanceForWeekOf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppearanceHierarchy() As String
            Get
                Return ResourceManager.GetString("AppearanceHierarchy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppearanceHierarchyDescription() As String
            Get
                Return ResourceManager.GetString("AppearanceHierarchyDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppearanceProperties() As String
            Get
                Return ResourceManager.GetString("AppearanceProperties", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppearancesSample() As String
            Get
                Return ResourceManager.GetString("AppearancesSample", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppointmentAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("AppointmentAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppointmentOf() As String
            Get
                Return ResourceManager.GetString("AppointmentOf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ButtonAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("ButtonAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ControlLevelAppearance() As String
            Get
                Return ResourceManager.GetString("ControlLevelAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ControlLevelAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("ControlLevelAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DayAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("DayAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DayArea() As String
            Get
                Return ResourceManager.GetString("DayArea", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DayAreaDescription() As String
            Get
                Return ResourceManager.GetString("DayAreaDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DayHeaderAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("DayHeaderAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DayOfWeekHeaderAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("DayOfWeekHeaderAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HeaderAppearanceFor() As String
            Get
                Return ResourceManager.GetString("HeaderAppearanceFor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HeaderArea() As String
            Get
                Return ResourceManager.GetString("HeaderArea", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HeaderAreaDescription() As String
            Get
                Return ResourceManager.GetString("HeaderAreaDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HolidayAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("HolidayAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HolidayOf() As String
            Get
                Return ResourceManager.GetString("HolidayOf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NoteAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("NoteAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NotesOf() As String
            Get
                Return ResourceManager.GetString("NotesOf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ScrollbarLookDescription() As String
            Get
                Return ResourceManager.GetString("ScrollbarLookDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectedAppointmentAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("SelectedAppointmentAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectedDayAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("SelectedDayAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectedHolidayAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("SelectedHolidayAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectedNoteAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("SelectedNoteAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ThumbAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("ThumbAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrackAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("TrackAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UltraCalendarLookComponent() As String
            Get
                Return ResourceManager.GetString("UltraCalendarLookComponent", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UltraCalendarLookComponentDescription() As String
            Get
                Return ResourceManager.GetString("UltraCalendarLookComponentDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WeekAppearance() As String
            Get
                Return ResourceManager.GetString("WeekAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WeekAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("WeekAppearanceDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WeekHeaderAppearanceDescription() As String
            Get
                Return ResourceManager.GetString("WeekHeaderAppearanceDescription", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
