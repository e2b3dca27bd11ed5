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
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Bulgaria() As String
            Get
                Return ResourceManager.GetString("Bulgaria", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Bulgaria_GDP() As String
            Get
                Return ResourceManager.GetString("Bulgaria_GDP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Bulgaria_Population() As String
            Get
                Return ResourceManager.GetString("Bulgaria_Population", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CS_CodeViewerFilePath() As String
            Get
                Return ResourceManager.GetString("CS_CodeViewerFilePath", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CodeViewerTitle() As String
            Get
                Return ResourceManager.GetString("CodeViewerTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property France() As String
            Get
                Return ResourceManager.GetString("France", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property France_GDP() As String
            Get
                Return ResourceManager.GetString("France_GDP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property France_Population() As String
            Get
                Return ResourceManager.GetString("France_Population", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Germany() As String
            Get
                Return ResourceManager.GetString("Germany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Germany_GDP() As String
            Get
                Return ResourceManager.GetString("Germany_GDP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Germany_Population() As String
            Get
                Return ResourceManager.GetString("Germany_Population", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Japan() As String
            Get
                Return ResourceManager.GetString("Japan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Japan_GDP() As String
            Get
                Return ResourceManager.GetString("Japan_GDP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Japan_Population() As String
            Get
                Return ResourceManager.GetString("Japan_Population", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Large_Tile_01() As String
            Get
                Return ResourceManager.GetString("Large_Tile_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Medium_Tile_01() As String
            Get
                Return ResourceManager.GetString("Medium_Tile_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SampleTitle() As String
            Get
                Return ResourceManager.GetString("SampleTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Small_Tile_01() As String
            Get
                Return ResourceManager.GetString("Small_Tile_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Small_Tile_02() As String
            Get
                Return ResourceManager.GetString("Small_Tile_02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Temp_Celsius() As String
            Get
                Return ResourceManager.GetString("Temp_Celsius", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Temp_Fahrenheit() As String
            Get
                Return ResourceManager.GetString("Temp_Fahrenheit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TileGroup_Text() As String
            Get
                Return ResourceManager.GetString("TileGroup_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tile_Large() As String
            Get
                Return ResourceManager.GetString("Tile_Large", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tile_Medium() As String
            Get
                Return ResourceManager.GetString("Tile_Medium", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tile_Static() As String
            Get
                Return ResourceManager.GetString("Tile_Static", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tile_Static_Text() As String
            Get
                Return ResourceManager.GetString("Tile_Static_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tile_Wide() As String
            Get
                Return ResourceManager.GetString("Tile_Wide", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property USA() As String
            Get
                Return ResourceManager.GetString("USA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property USA_GDP() As String
            Get
                Return ResourceManager.GetString("USA_GDP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property USA_Population() As String
            Get
                Return ResourceManager.GetString("USA_Population", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property United_Kingdom() As String
            Get
                Return ResourceManager.GetString("United_Kingdom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property United_Kingdom_GDP() As String
            Get
                Return ResourceManager.GetString("United_Kingdom_GDP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property United_Kingdom_Population() As String
            Get
                Return ResourceManager.GetString("United_Kingdom_Population", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uruguay() As String
            Get
                Return ResourceManager.GetString("Uruguay", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uruguay_GDP() As String
            Get
                Return ResourceManager.GetString("Uruguay_GDP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uruguay_Population() As String
            Get
                Return ResourceManager.GetString("Uruguay_Population", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VB_CodeViewerFilePath() As String
            Get
                Return ResourceManager.GetString("VB_CodeViewerFilePath", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Wide_Tile_01() As String
            Get
                Return ResourceManager.GetString("Wide_Tile_01", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
