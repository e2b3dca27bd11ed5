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
                    resourceMan = New Global.System.Resources.ResourceManager("UltraTree_MiscFeatures_VB.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property CutCopyPasteDescription() As String
            Get
                Return ResourceManager.GetString("CutCopyPasteDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EmbeddableEditorsDescription() As String
            Get
                Return ResourceManager.GetString("EmbeddableEditorsDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InternodeSpacingDescription() As String
            Get
                Return ResourceManager.GetString("InternodeSpacingDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaxLabelSizingDescription() As String
            Get
                Return ResourceManager.GetString("MaxLabelSizingDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MultilineNodesDescription() As String
            Get
                Return ResourceManager.GetString("MultilineNodesDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NoFeatureDescription() As String
            Get
                Return ResourceManager.GetString("NoFeatureDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SavingLoadingLayoutsDescription() As String
            Get
                Return ResourceManager.GetString("SavingLoadingLayoutsDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ControlLevel() As String
            Get
                Return ResourceManager.GetString("ControlLevel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LevelX() As String
            Get
                Return ResourceManager.GetString("LevelX", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NodesCollection() As String
            Get
                Return ResourceManager.GetString("NodesCollection", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property None() As String
            Get
                Return ResourceManager.GetString("None", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NoNodesToCopy() As String
            Get
                Return ResourceManager.GetString("NoNodesToCopy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CannotCopyNodes() As String
            Get
                Return ResourceManager.GetString("CannotCopyNodes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CannotPaste() As String
            Get
                Return ResourceManager.GetString("CannotPaste", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoadErrorMessage() As String
            Get
                Return ResourceManager.GetString("LoadErrorMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoadErrorTitle() As String
            Get
                Return ResourceManager.GetString("LoadErrorTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SaveLayout() As String
            Get
                Return ResourceManager.GetString("SaveLayout", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoadLayout() As String
            Get
                Return ResourceManager.GetString("LoadLayout", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RootNode() As String
            Get
                Return ResourceManager.GetString("RootNode", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Child() As String
            Get
                Return ResourceManager.GetString("Child", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Grandchild() As String
            Get
                Return ResourceManager.GetString("Grandchild", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Line() As String
            Get
                Return ResourceManager.GetString("Line", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CutCopyPaste1() As String
            Get
                Return ResourceManager.GetString("CutCopyPaste1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CutCopyPaste2() As String
            Get
                Return ResourceManager.GetString("CutCopyPaste2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OverrideLevelDescription() As String
            Get
                Return ResourceManager.GetString("OverrideLevelDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CutCopyPaste3() As String
            Get
                Return ResourceManager.GetString("CutCopyPaste3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CutCopyPaste4() As String
            Get
                Return ResourceManager.GetString("CutCopyPaste4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EmbeddableEditors1() As String
            Get
                Return ResourceManager.GetString("EmbeddableEditors1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EmbeddableEditors2() As String
            Get
                Return ResourceManager.GetString("EmbeddableEditors2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EmbeddableEditors3() As String
            Get
                Return ResourceManager.GetString("EmbeddableEditors3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EmbeddableEditors4() As String
            Get
                Return ResourceManager.GetString("EmbeddableEditors4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InternodeSpacing1() As String
            Get
                Return ResourceManager.GetString("InternodeSpacing1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InternodeSpacing2() As String
            Get
                Return ResourceManager.GetString("InternodeSpacing2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MultiLineNodes1() As String
            Get
                Return ResourceManager.GetString("MultiLineNodes1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MultiLineNodes2() As String
            Get
                Return ResourceManager.GetString("MultiLineNodes2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MultiLineNodes3() As String
            Get
                Return ResourceManager.GetString("MultiLineNodes3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MultiLineNodes4() As String
            Get
                Return ResourceManager.GetString("MultiLineNodes4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MultiLineNodes5() As String
            Get
                Return ResourceManager.GetString("MultiLineNodes5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaxLabelSizing1() As String
            Get
                Return ResourceManager.GetString("MaxLabelSizing1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaxLabelSizing2() As String
            Get
                Return ResourceManager.GetString("MaxLabelSizing2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaxLabelSizing3() As String
            Get
                Return ResourceManager.GetString("MaxLabelSizing3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SavingLoadingLayouts1() As String
            Get
                Return ResourceManager.GetString("SavingLoadingLayouts1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SavingLoadingLayouts2() As String
            Get
                Return ResourceManager.GetString("SavingLoadingLayouts2", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
