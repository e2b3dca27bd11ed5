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
                    resourceMan = New Global.System.Resources.ResourceManager("DayViewAllDayEvents_VB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property DayView_Unsigned_Owner() As String
            Get
                Return ResourceManager.GetString("DayView_Unsigned_Owner", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DayView_Other_Owner_1() As String
            Get
                Return ResourceManager.GetString("DayView_Other_Owner_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DayView_Sample_Description() As String
            Get
                Return ResourceManager.GetString("DayView_Sample_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DayView_AllDayEventArea_Scrolling() As String
            Get
                Return ResourceManager.GetString("DayView_AllDayEventArea_Scrolling", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DayView_AllDayEventArea_PreferredMaxHeight() As String
            Get
                Return ResourceManager.GetString("DayView_AllDayEventArea_PreferredMaxHeight", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DayView_Event() As String
            Get
                Return ResourceManager.GetString("DayView_Event", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
