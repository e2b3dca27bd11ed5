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
                    resourceMan = New Global.System.Resources.ResourceManager("TaskPane.VB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property AviFiles() As String
            Get
                Return ResourceManager.GetString("AviFiles", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BlankDocument() As String
            Get
                Return ResourceManager.GetString("BlankDocument", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BlankEmail() As String
            Get
                Return ResourceManager.GetString("BlankEmail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BlankImage() As String
            Get
                Return ResourceManager.GetString("BlankImage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BlankWebPage() As String
            Get
                Return ResourceManager.GetString("BlankWebPage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CreateNew() As String
            Get
                Return ResourceManager.GetString("CreateNew", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Document() As String
            Get
                Return ResourceManager.GetString("Document", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MoreDocuments() As String
            Get
                Return ResourceManager.GetString("MoreDocuments", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NewDocument() As String
            Get
                Return ResourceManager.GetString("NewDocument", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OpenADocument() As String
            Get
                Return ResourceManager.GetString("OpenADocument", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OpenTextDocument() As String
            Get
                Return ResourceManager.GetString("OpenTextDocument", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OpenVideoFile() As String
            Get
                Return ResourceManager.GetString("OpenVideoFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OpenWaveFile() As String
            Get
                Return ResourceManager.GetString("OpenWaveFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlayVideoFile() As String
            Get
                Return ResourceManager.GetString("PlayVideoFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlayWaveFile() As String
            Get
                Return ResourceManager.GetString("PlayWaveFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Sounds() As String
            Get
                Return ResourceManager.GetString("Sounds", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextFiles() As String
            Get
                Return ResourceManager.GetString("TextFiles", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Video() As String
            Get
                Return ResourceManager.GetString("Video", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WaveFiles() As String
            Get
                Return ResourceManager.GetString("WaveFiles", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
