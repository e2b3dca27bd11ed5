Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("UltraTree_Appearances_VB.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property SingleNode() As String
            Get
                Return ResourceManager.GetString("SingleNode", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NodesCollection() As String
            Get
                Return ResourceManager.GetString("NodesCollection", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Control() As String
            Get
                Return ResourceManager.GetString("Control", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OverridesText() As String
            Get
                Return ResourceManager.GetString("OverridesText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HotTracking() As String
            Get
                Return ResourceManager.GetString("HotTracking", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appearances() As String
            Get
                Return ResourceManager.GetString("Appearances", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RootNode() As String
            Get
                Return ResourceManager.GetString("RootNode", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ChildNode() As String
            Get
                Return ResourceManager.GetString("ChildNode", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GrandchildNode() As String
            Get
                Return ResourceManager.GetString("GrandchildNode", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
