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

        Friend ReadOnly Property Mdi_Form_1() As String
            Get
                Return ResourceManager.GetString("Mdi_Form_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mdi_Form_2() As String
            Get
                Return ResourceManager.GetString("Mdi_Form_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mdi_Form_3() As String
            Get
                Return ResourceManager.GetString("Mdi_Form_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Button_Disable_Touch() As String
            Get
                Return ResourceManager.GetString("Button_Disable_Touch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Button_Enable_Touch() As String
            Get
                Return ResourceManager.GetString("Button_Enable_Touch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UltraListView_DateModified() As String
            Get
                Return ResourceManager.GetString("UltraListView_DateModified", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UltraListView_File() As String
            Get
                Return ResourceManager.GetString("UltraListView_File", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UltraListView_File_Folder() As String
            Get
                Return ResourceManager.GetString("UltraListView_File_Folder", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UltraListView_FileType() As String
            Get
                Return ResourceManager.GetString("UltraListView_FileType", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UltraListView_Folder() As String
            Get
                Return ResourceManager.GetString("UltraListView_Folder", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UltraListView_Name() As String
            Get
                Return ResourceManager.GetString("UltraListView_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UltraListView_Type() As String
            Get
                Return ResourceManager.GetString("UltraListView_Type", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DockPane_Tree() As String
            Get
                Return ResourceManager.GetString("DockPane_Tree", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DockPane_ListView() As String
            Get
                Return ResourceManager.GetString("DockPane_ListView", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DockPane_Button() As String
            Get
                Return ResourceManager.GetString("DockPane_Button", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
