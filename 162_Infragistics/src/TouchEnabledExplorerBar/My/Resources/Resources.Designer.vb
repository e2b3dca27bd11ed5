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
                    resourceMan = New Global.System.Resources.ResourceManager("TouchEnabledExplorerBar.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property ClickEvent() As String
            Get
                Return ResourceManager.GetString("ClickEvent", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Combo_Item_One() As String
            Get
                Return ResourceManager.GetString("Combo_Item_One", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Combo_Item_Two() As String
            Get
                Return ResourceManager.GetString("Combo_Item_Two", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Combo_Item_Three() As String
            Get
                Return ResourceManager.GetString("Combo_Item_Three", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
