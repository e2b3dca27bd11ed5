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
                    resourceMan = New Global.System.Resources.ResourceManager("Infragistics.Samples.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property SampleTitle() As String
            Get
                Return ResourceManager.GetString("SampleTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SampleDescription() As String
            Get
                Return ResourceManager.GetString("SampleDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CS_CodeViewerFilePath() As String
            Get
                Return ResourceManager.GetString("CS_CodeViewerFilePath", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VB_CodeViewerFilePath() As String
            Get
                Return ResourceManager.GetString("VB_CodeViewerFilePath", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PathScalingGrow() As String
            Get
                Return ResourceManager.GetString("PathScalingGrow", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PathScalingShrink() As String
            Get
                Return ResourceManager.GetString("PathScalingShrink", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PathScalingGrowFromMiddle() As String
            Get
                Return ResourceManager.GetString("PathScalingGrowFromMiddle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PathScalingShrinkFromMiddle() As String
            Get
                Return ResourceManager.GetString("PathScalingShrinkFromMiddle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PathScalingNone() As String
            Get
                Return ResourceManager.GetString("PathScalingNone", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PathOpacityFadeIn() As String
            Get
                Return ResourceManager.GetString("PathOpacityFadeIn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PathOpacityFadeOut() As String
            Get
                Return ResourceManager.GetString("PathOpacityFadeOut", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PathOpacityFadeInFromMiddle() As String
            Get
                Return ResourceManager.GetString("PathOpacityFadeInFromMiddle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PathOpacityFadeOutFromMiddle() As String
            Get
                Return ResourceManager.GetString("PathOpacityFadeOutFromMiddle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PathOpacityNone() As String
            Get
                Return ResourceManager.GetString("PathOpacityNone", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
