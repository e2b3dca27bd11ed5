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

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property AroundGroups() As String
            Get
                Return ResourceManager.GetString("AroundGroups", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AroundInnerItemArea() As String
            Get
                Return ResourceManager.GetString("AroundInnerItemArea", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AroundOuterItemArea() As String
            Get
                Return ResourceManager.GetString("AroundOuterItemArea", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ItemsInGroup() As String
            Get
                Return ResourceManager.GetString("ItemsInGroup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NullGroup() As String
            Get
                Return ResourceManager.GetString("NullGroup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NullItem() As String
            Get
                Return ResourceManager.GetString("NullItem", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
