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

        Friend ReadOnly Property SampleTitle() As String
            Get
                Return ResourceManager.GetString("SampleTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CodeViewerTitle() As String
            Get
                Return ResourceManager.GetString("CodeViewerTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CS_CodeViewerFilePath() As String
            Get
                Return ResourceManager.GetString("CS_CodeViewerFilePath", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VB_CodeViewerFilePath() As String
            Get
                Return ResourceManager.GetString("VB_CodeViewerFilePath", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Button_Enable_Touch() As String
            Get
                Return ResourceManager.GetString("Button_Enable_Touch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Button_Disable_Touch() As String
            Get
                Return ResourceManager.GetString("Button_Disable_Touch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Time_Minutes() As String
            Get
                Return ResourceManager.GetString("Time_Minutes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Time_Days() As String
            Get
                Return ResourceManager.GetString("Time_Days", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Time_Months() As String
            Get
                Return ResourceManager.GetString("Time_Months", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appointment_1_Text() As String
            Get
                Return ResourceManager.GetString("Appointment_1_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appointment_2_Text() As String
            Get
                Return ResourceManager.GetString("Appointment_2_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appointment_3_Text() As String
            Get
                Return ResourceManager.GetString("Appointment_3_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appointment_4_Text() As String
            Get
                Return ResourceManager.GetString("Appointment_4_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Owner_1() As String
            Get
                Return ResourceManager.GetString("Owner_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Owner_2() As String
            Get
                Return ResourceManager.GetString("Owner_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Owner_3() As String
            Get
                Return ResourceManager.GetString("Owner_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Owner_4() As String
            Get
                Return ResourceManager.GetString("Owner_4", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
