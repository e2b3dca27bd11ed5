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
                    resourceMan = New Global.System.Resources.ResourceManager("UltraActivityIndicator_VB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property MarqueeFillAppearance() As String
            Get
                Return ResourceManager.GetString("MarqueeFillAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appearance() As String
            Get
                Return ResourceManager.GetString("Appearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DescriptionMarqueeFillAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionMarqueeFillAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DescriptionAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DescriptionDefault() As String
            Get
                Return ResourceManager.GetString("DescriptionDefault", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InProgress() As String
            Get
                Return ResourceManager.GetString("InProgress", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
