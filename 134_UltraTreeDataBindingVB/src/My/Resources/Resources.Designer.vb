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
                    resourceMan = New Global.System.Resources.ResourceManager("UltraTree_DataBinding_VB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property AutoFitColumnsMessage() As String
            Get
                Return ResourceManager.GetString("AutoFitColumnsMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AutoFitColumnsTitle() As String
            Get
                Return ResourceManager.GetString("AutoFitColumnsTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DataSetMessage() As String
            Get
                Return ResourceManager.GetString("DataSetMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DataSetTitle() As String
            Get
                Return ResourceManager.GetString("DataSetTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProductName() As String
            Get
                Return ResourceManager.GetString("ProductName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ViewStyleChangedMessage() As String
            Get
                Return ResourceManager.GetString("ViewStyleChangedMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ViewStyleChangedTitle() As String
            Get
                Return ResourceManager.GetString("ViewStyleChangedTitle", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
