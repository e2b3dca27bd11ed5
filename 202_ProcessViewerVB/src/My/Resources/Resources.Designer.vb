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
                    resourceMan = New Global.System.Resources.ResourceManager("ProcessViewer_VB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property ProcessX() As String
            Get
                Return ResourceManager.GetString("ProcessX", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProcessXUnavailable() As String
            Get
                Return ResourceManager.GetString("ProcessXUnavailable", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoadingProcesses() As String
            Get
                Return ResourceManager.GetString("LoadingProcesses", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Running() As String
            Get
                Return ResourceManager.GetString("Running", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NotResponding() As String
            Get
                Return ResourceManager.GetString("NotResponding", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ready() As String
            Get
                Return ResourceManager.GetString("Ready", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ModuleText() As String
            Get
                Return ResourceManager.GetString("ModuleText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Thread() As String
            Get
                Return ResourceManager.GetString("Thread", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
