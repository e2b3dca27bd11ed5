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
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Alert_DismissButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("Alert_DismissButton_Tooltip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Alert_Dismiss_Message() As String
            Get
                Return ResourceManager.GetString("Alert_Dismiss_Message", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Alert_OpenButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("Alert_OpenButton_Tooltip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Alert_SnoozeButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("Alert_SnoozeButton_Tooltip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Alert_Snooze_Message() As String
            Get
                Return ResourceManager.GetString("Alert_Snooze_Message", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appointment_Description() As String
            Get
                Return ResourceManager.GetString("Appointment_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appointment_Location() As String
            Get
                Return ResourceManager.GetString("Appointment_Location", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appointment_Owner_1() As String
            Get
                Return ResourceManager.GetString("Appointment_Owner_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appointment_Owner_2() As String
            Get
                Return ResourceManager.GetString("Appointment_Owner_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appointment_Owner_3() As String
            Get
                Return ResourceManager.GetString("Appointment_Owner_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appointment_Subject() As String
            Get
                Return ResourceManager.GetString("Appointment_Subject", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Button_Disable_Touch() As String
            Get
                Return ResourceManager.GetString("Button_Disable_Touch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Button_Enable_Touch() As String
            Get
                Return ResourceManager.GetString("Button_Enable_Touch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MessageInfo_Caption() As String
            Get
                Return ResourceManager.GetString("MessageInfo_Caption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MessageInfo_Content() As String
            Get
                Return ResourceManager.GetString("MessageInfo_Content", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MessageInfo_Footer() As String
            Get
                Return ResourceManager.GetString("MessageInfo_Footer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MessageInfo_Header() As String
            Get
                Return ResourceManager.GetString("MessageInfo_Header", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MessageInfo_Help_Button() As String
            Get
                Return ResourceManager.GetString("MessageInfo_Help_Button", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WindowInfo_Location() As String
            Get
                Return ResourceManager.GetString("WindowInfo_Location", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WindowInfo_StartTime() As String
            Get
                Return ResourceManager.GetString("WindowInfo_StartTime", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
