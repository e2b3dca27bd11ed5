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
                    resourceMan = New Global.System.Resources.ResourceManager("Infragistics.Win.Samples.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Last() As String
            Get
                Return ResourceManager.GetString("Last", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property High() As String
            Get
                Return ResourceManager.GetString("High", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Low() As String
            Get
                Return ResourceManager.GetString("Low", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Volume() As String
            Get
                Return ResourceManager.GetString("Volume", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Courtesy() As String
            Get
                Return ResourceManager.GetString("Courtesy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NoMore() As String
            Get
                Return ResourceManager.GetString("NoMore", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property History() As String
            Get
                Return ResourceManager.GetString("History", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Title() As String
            Get
                Return ResourceManager.GetString("Title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ContinueString() As String
            Get
                Return ResourceManager.GetString("ContinueString", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DataHistory() As String
            Get
                Return ResourceManager.GetString("DataHistory", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property QuoteTime() As String
            Get
                Return ResourceManager.GetString("QuoteTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Price() As String
            Get
                Return ResourceManager.GetString("Price", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StartString() As String
            Get
                Return ResourceManager.GetString("StartString", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StopString() As String
            Get
                Return ResourceManager.GetString("StopString", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
