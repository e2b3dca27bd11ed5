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
                    resourceMan = New Global.System.Resources.ResourceManager("WinSchedule_Print_Demo_VB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property CalendarDetailsStyle() As String
            Get
                Return ResourceManager.GetString("CalendarDetailsStyle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DailyStyle() As String
            Get
                Return ResourceManager.GetString("DailyStyle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MemoStyle() As String
            Get
                Return ResourceManager.GetString("MemoStyle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MonthlyStyle() As String
            Get
                Return ResourceManager.GetString("MonthlyStyle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NewNote() As String
            Get
                Return ResourceManager.GetString("NewNote", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ResetMessage() As String
            Get
                Return ResourceManager.GetString("ResetMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ResetTitle() As String
            Get
                Return ResourceManager.GetString("ResetTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrifoldStyle() As String
            Get
                Return ResourceManager.GetString("TrifoldStyle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Unassigned() As String
            Get
                Return ResourceManager.GetString("Unassigned", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WeeklyStyle() As String
            Get
                Return ResourceManager.GetString("WeeklyStyle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property YearlyStyle() As String
            Get
                Return ResourceManager.GetString("YearlyStyle", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
