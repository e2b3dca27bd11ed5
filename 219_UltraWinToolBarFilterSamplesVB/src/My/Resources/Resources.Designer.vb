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
                    resourceMan = New Global.System.Resources.ResourceManager("UltraWinToolBar_Filter_Samples_VB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property DrawLabelText() As String
            Get
                Return ResourceManager.GetString("DrawLabelText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DrawLogoText() As String
            Get
                Return ResourceManager.GetString("DrawLogoText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CreationLabelText() As String
            Get
                Return ResourceManager.GetString("CreationLabelText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CreationPopupMenuLabelText() As String
            Get
                Return ResourceManager.GetString("CreationPopupMenuLabelText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CreationPopupMenuInstructions() As String
            Get
                Return ResourceManager.GetString("CreationPopupMenuInstructions", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
