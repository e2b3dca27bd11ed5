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
                    resourceMan = New Global.System.Resources.ResourceManager("Excel_ColorModel.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property ColorModel_C2() As String
            Get
                Return ResourceManager.GetString("ColorModel_C2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ColorModel_C5() As String
            Get
                Return ResourceManager.GetString("ColorModel_C5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ColorModel_C8() As String
            Get
                Return ResourceManager.GetString("ColorModel_C8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ColorModel_IsLinearGradient() As String
            Get
                Return ResourceManager.GetString("ColorModel_IsLinearGradient", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ColorModel_IsRectangularGradient() As String
            Get
                Return ResourceManager.GetString("ColorModel_IsRectangularGradient", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ColorModel_Linear() As String
            Get
                Return ResourceManager.GetString("ColorModel_Linear", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ColorModel_Rectangular() As String
            Get
                Return ResourceManager.GetString("ColorModel_Rectangular", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ColorModel_SaveException() As String
            Get
                Return ResourceManager.GetString("ColorModel_SaveException", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ColorModel_WorksheetName() As String
            Get
                Return ResourceManager.GetString("ColorModel_WorksheetName", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
