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
                    resourceMan = New Global.System.Resources.ResourceManager("UltraTree_EmbeddableEditors.EmbeddableEditors.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property DateFormat() As String
            Get
                Return ResourceManager.GetString("DateFormat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Freight() As String
            Get
                Return ResourceManager.GetString("Freight", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Item() As String
            Get
                Return ResourceManager.GetString("Item", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Yes() As String
            Get
                Return ResourceManager.GetString("Yes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property No() As String
            Get
                Return ResourceManager.GetString("No", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Text() As String
            Get
                Return ResourceManager.GetString("Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OrderDate() As String
            Get
                Return ResourceManager.GetString("OrderDate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OrderDateMask() As String
            Get
                Return ResourceManager.GetString("OrderDateMask", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RequiredDate() As String
            Get
                Return ResourceManager.GetString("RequiredDate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RequiredDateMask() As String
            Get
                Return ResourceManager.GetString("RequiredDateMask", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ShippedDate() As String
            Get
                Return ResourceManager.GetString("ShippedDate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ShippedDateMask() As String
            Get
                Return ResourceManager.GetString("ShippedDateMask", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OrderDetails() As String
            Get
                Return ResourceManager.GetString("OrderDetails", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OrderNumber() As String
            Get
                Return ResourceManager.GetString("OrderNumber", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ShippingDestination() As String
            Get
                Return ResourceManager.GetString("ShippingDestination", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ShippingOption1() As String
            Get
                Return ResourceManager.GetString("ShippingOption1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ShippingOption2() As String
            Get
                Return ResourceManager.GetString("ShippingOption2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ShippingOption3() As String
            Get
                Return ResourceManager.GetString("ShippingOption3", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
