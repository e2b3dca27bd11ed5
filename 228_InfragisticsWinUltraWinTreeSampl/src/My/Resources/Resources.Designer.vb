Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Infragistics.Win.UltraWinTree.Samples.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property AllFiles() As String
            Get
                Return ResourceManager.GetString("AllFiles", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ImageFiles() As String
            Get
                Return ResourceManager.GetString("ImageFiles", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AudioFiles() As String
            Get
                Return ResourceManager.GetString("AudioFiles", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VideoFiles() As String
            Get
                Return ResourceManager.GetString("VideoFiles", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExeFiles() As String
            Get
                Return ResourceManager.GetString("ExeFiles", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CodeFiles() As String
            Get
                Return ResourceManager.GetString("CodeFiles", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DataFiles() As String
            Get
                Return ResourceManager.GetString("DataFiles", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Name() As String
            Get
                Return ResourceManager.GetString("Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Type() As String
            Get
                Return ResourceManager.GetString("Type", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Size() As String
            Get
                Return ResourceManager.GetString("Size", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DateModified() As String
            Get
                Return ResourceManager.GetString("DateModified", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FileUC() As String
            Get
                Return ResourceManager.GetString("FileUC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FileLC() As String
            Get
                Return ResourceManager.GetString("FileLC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Files() As String
            Get
                Return ResourceManager.GetString("Files", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ConcurrentSelectionDescription1() As String
            Get
                Return ResourceManager.GetString("ConcurrentSelectionDescription1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ConcurrentSelectionDescription2() As String
            Get
                Return ResourceManager.GetString("ConcurrentSelectionDescription2", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
