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

        Friend ReadOnly Property ListTool_Documents() As String
            Get
                Return ResourceManager.GetString("ListTool_Documents", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ListTool_Music() As String
            Get
                Return ResourceManager.GetString("ListTool_Music", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ListTool_Pictures() As String
            Get
                Return ResourceManager.GetString("ListTool_Pictures", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ListTool_Videos() As String
            Get
                Return ResourceManager.GetString("ListTool_Videos", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
