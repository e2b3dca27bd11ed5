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
                    resourceMan = New Global.System.Resources.ResourceManager("Ribbon_at_Runtime_VB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property AdditionalInfo() As String
            Get
                Return ResourceManager.GetString("AdditionalInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property All() As String
            Get
                Return ResourceManager.GetString("All", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Area() As String
            Get
                Return ResourceManager.GetString("Area", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Bar() As String
            Get
                Return ResourceManager.GetString("Bar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Bold() As String
            Get
                Return ResourceManager.GetString("Bold", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Bubble() As String
            Get
                Return ResourceManager.GetString("Bubble", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Candle() As String
            Get
                Return ResourceManager.GetString("Candle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Center() As String
            Get
                Return ResourceManager.GetString("Center", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CenterAlign() As String
            Get
                Return ResourceManager.GetString("CenterAlign", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Chart() As String
            Get
                Return ResourceManager.GetString("Chart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ChartTypes() As String
            Get
                Return ResourceManager.GetString("ChartTypes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Clipboard() As String
            Get
                Return ResourceManager.GetString("Clipboard", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Close() As String
            Get
                Return ResourceManager.GetString("Close", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Column() As String
            Get
                Return ResourceManager.GetString("Column", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Combo() As String
            Get
                Return ResourceManager.GetString("Combo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ContextualTab() As String
            Get
                Return ResourceManager.GetString("ContextualTab", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ContextualTabs() As String
            Get
                Return ResourceManager.GetString("ContextualTabs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Copy() As String
            Get
                Return ResourceManager.GetString("Copy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cut() As String
            Get
                Return ResourceManager.GetString("Cut", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Document() As String
            Get
                Return ResourceManager.GetString("Document", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DoubleUnderline() As String
            Get
                Return ResourceManager.GetString("DoubleUnderline", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Doughnut() As String
            Get
                Return ResourceManager.GetString("Doughnut", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExitCaption() As String
            Get
                Return ResourceManager.GetString("ExitCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Far() As String
            Get
                Return ResourceManager.GetString("Far", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Filter() As String
            Get
                Return ResourceManager.GetString("Filter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Font() As String
            Get
                Return ResourceManager.GetString("Font", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Gallery() As String
            Get
                Return ResourceManager.GetString("Gallery", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Heat() As String
            Get
                Return ResourceManager.GetString("Heat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Home() As String
            Get
                Return ResourceManager.GetString("Home", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Horizontal() As String
            Get
                Return ResourceManager.GetString("Horizontal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HorizontalGroups() As String
            Get
                Return ResourceManager.GetString("HorizontalGroups", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Italic() As String
            Get
                Return ResourceManager.GetString("Italic", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Item() As String
            Get
                Return ResourceManager.GetString("Item", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Justify() As String
            Get
                Return ResourceManager.GetString("Justify", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LargeTools() As String
            Get
                Return ResourceManager.GetString("LargeTools", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LeftAlign() As String
            Get
                Return ResourceManager.GetString("LeftAlign", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Line() As String
            Get
                Return ResourceManager.GetString("Line", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Misc() As String
            Get
                Return ResourceManager.GetString("Misc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Near() As String
            Get
                Return ResourceManager.GetString("Near", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NewCaption() As String
            Get
                Return ResourceManager.GetString("NewCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NormalTools() As String
            Get
                Return ResourceManager.GetString("NormalTools", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Open() As String
            Get
                Return ResourceManager.GetString("Open", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Paste() As String
            Get
                Return ResourceManager.GetString("Paste", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pie() As String
            Get
                Return ResourceManager.GetString("Pie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pyramid() As String
            Get
                Return ResourceManager.GetString("Pyramid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Radar() As String
            Get
                Return ResourceManager.GetString("Radar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RecentlyUsed() As String
            Get
                Return ResourceManager.GetString("RecentlyUsed", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Redo() As String
            Get
                Return ResourceManager.GetString("Redo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ResizingDemo() As String
            Get
                Return ResourceManager.GetString("ResizingDemo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RightAlign() As String
            Get
                Return ResourceManager.GetString("RightAlign", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Save() As String
            Get
                Return ResourceManager.GetString("Save", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SaveAs() As String
            Get
                Return ResourceManager.GetString("SaveAs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Strikethrough() As String
            Get
                Return ResourceManager.GetString("Strikethrough", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tool() As String
            Get
                Return ResourceManager.GetString("Tool", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Underline() As String
            Get
                Return ResourceManager.GetString("Underline", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Undo() As String
            Get
                Return ResourceManager.GetString("Undo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VerticalGroups() As String
            Get
                Return ResourceManager.GetString("VerticalGroups", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
