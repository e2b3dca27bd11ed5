Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("RadialMenuStyling.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property ToolText_Color() As String
            Get
                Return ResourceManager.GetString("ToolText_Color", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolText_Copy() As String
            Get
                Return ResourceManager.GetString("ToolText_Copy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolText_Cut() As String
            Get
                Return ResourceManager.GetString("ToolText_Cut", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolText_Fill() As String
            Get
                Return ResourceManager.GetString("ToolText_Fill", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolText_Font() As String
            Get
                Return ResourceManager.GetString("ToolText_Font", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolText_FontSize() As String
            Get
                Return ResourceManager.GetString("ToolText_FontSize", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolText_Highlight() As String
            Get
                Return ResourceManager.GetString("ToolText_Highlight", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolText_List() As String
            Get
                Return ResourceManager.GetString("ToolText_List", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ToolText_Paste() As String
            Get
                Return ResourceManager.GetString("ToolText_Paste", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
