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
                    resourceMan = New Global.System.Resources.ResourceManager("LinearSystemOfEquationsVB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property ErrorInvalidValue() As String
            Get
                Return ResourceManager.GetString("ErrorInvalidValue", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _Error() As String
            Get
                Return ResourceManager.GetString("_Error", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DeterminantIs0() As String
            Get
                Return ResourceManager.GetString("DeterminantIs0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Determinant() As String
            Get
                Return ResourceManager.GetString("Determinant", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
