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
                    resourceMan = New Global.System.Resources.ResourceManager("ShowToolTip_Method_VB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Tooltip1Append1() As String
            Get
                Return ResourceManager.GetString("Tooltip1Append1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip1Append2() As String
            Get
                Return ResourceManager.GetString("Tooltip1Append2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip2Append1() As String
            Get
                Return ResourceManager.GetString("Tooltip2Append1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip2Append2() As String
            Get
                Return ResourceManager.GetString("Tooltip2Append2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip3Append1() As String
            Get
                Return ResourceManager.GetString("Tooltip3Append1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip3Append2() As String
            Get
                Return ResourceManager.GetString("Tooltip3Append2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip4Append1() As String
            Get
                Return ResourceManager.GetString("Tooltip4Append1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip4Append2() As String
            Get
                Return ResourceManager.GetString("Tooltip4Append2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip5Append1() As String
            Get
                Return ResourceManager.GetString("Tooltip5Append1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip5Append2() As String
            Get
                Return ResourceManager.GetString("Tooltip5Append2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip6Append1() As String
            Get
                Return ResourceManager.GetString("Tooltip6Append1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip6Append2() As String
            Get
                Return ResourceManager.GetString("Tooltip6Append2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip7Append1() As String
            Get
                Return ResourceManager.GetString("Tooltip7Append1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip7Append2() As String
            Get
                Return ResourceManager.GetString("Tooltip7Append2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip8Append1() As String
            Get
                Return ResourceManager.GetString("Tooltip8Append1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tooltip8Append2() As String
            Get
                Return ResourceManager.GetString("Tooltip8Append2", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
