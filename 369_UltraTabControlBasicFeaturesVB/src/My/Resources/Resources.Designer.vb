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
                    resourceMan = New Global.System.Resources.ResourceManager("UltraTabControl_Basic_Features_VB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property ActiveTabAppearance() As String
            Get
                Return ResourceManager.GetString("ActiveTabAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AppearanceDefault() As String
            Get
                Return ResourceManager.GetString("AppearanceDefault", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ClientAreaAppearance() As String
            Get
                Return ResourceManager.GetString("ClientAreaAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CloseButtonAppearance() As String
            Get
                Return ResourceManager.GetString("CloseButtonAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("HotTrackAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HotTrackCloseButtonAppearance() As String
            Get
                Return ResourceManager.GetString("HotTrackCloseButtonAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NullTab() As String
            Get
                Return ResourceManager.GetString("NullTab", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PressedCloseButtonAppearance() As String
            Get
                Return ResourceManager.GetString("PressedCloseButtonAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ScrollButtonAppearance() As String
            Get
                Return ResourceManager.GetString("ScrollButtonAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ScrollTrackAppearance() As String
            Get
                Return ResourceManager.GetString("ScrollTrackAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectedTabAppearance() As String
            Get
                Return ResourceManager.GetString("SelectedTabAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelectedTabIndex() As String
            Get
                Return ResourceManager.GetString("SelectedTabIndex", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabHeaderAreaAppearance() As String
            Get
                Return ResourceManager.GetString("TabHeaderAreaAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TabListButtonAppearance() As String
            Get
                Return ResourceManager.GetString("TabListButtonAppearance", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
