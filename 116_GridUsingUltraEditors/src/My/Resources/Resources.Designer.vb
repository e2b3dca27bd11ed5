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
                    resourceMan = New Global.System.Resources.ResourceManager("GridUsingUltraEditors.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Price() As String
            Get
                Return ResourceManager.GetString("Price", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Budget() As String
            Get
                Return ResourceManager.GetString("Budget", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CurrentCount() As String
            Get
                Return ResourceManager.GetString("CurrentCount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AutoOrder() As String
            Get
                Return ResourceManager.GetString("AutoOrder", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ordered() As String
            Get
                Return ResourceManager.GetString("Ordered", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Meat() As String
            Get
                Return ResourceManager.GetString("Meat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Produce() As String
            Get
                Return ResourceManager.GetString("Produce", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dairy() As String
            Get
                Return ResourceManager.GetString("Dairy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Misc() As String
            Get
                Return ResourceManager.GetString("Misc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NonFood() As String
            Get
                Return ResourceManager.GetString("NonFood", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
