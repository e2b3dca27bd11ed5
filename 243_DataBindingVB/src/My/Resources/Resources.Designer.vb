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
                    resourceMan = New Global.System.Resources.ResourceManager("DataBinding_VB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property NewAppointment() As String
            Get
                Return ResourceManager.GetString("NewAppointment", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appointment() As String
            Get
                Return ResourceManager.GetString("Appointment", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DateFormat() As String
            Get
                Return ResourceManager.GetString("DateFormat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Owner() As String
            Get
                Return ResourceManager.GetString("Owner", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OwnerErrorMessage() As String
            Get
                Return ResourceManager.GetString("OwnerErrorMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OwnerErrorTitle() As String
            Get
                Return ResourceManager.GetString("OwnerErrorTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AddFailed() As String
            Get
                Return ResourceManager.GetString("AddFailed", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorTitle() As String
            Get
                Return ResourceManager.GetString("ErrorTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ErrorAppointment() As String
            Get
                Return ResourceManager.GetString("ErrorAppointment", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
