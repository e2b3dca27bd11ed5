Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("UltraWinTree_Filter_Samples_VB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property DrawBasicLabel() As String
            Get
                Return ResourceManager.GetString("DrawBasicLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DrawRemoveFocusRectLabel() As String
            Get
                Return ResourceManager.GetString("DrawRemoveFocusRectLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CreationBasicLabel() As String
            Get
                Return ResourceManager.GetString("CreationBasicLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CreationSmallIndentLabel() As String
            Get
                Return ResourceManager.GetString("CreationSmallIndentLabel", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
