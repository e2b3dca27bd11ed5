Option Strict On
Option Explicit On

Imports System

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Infragistics.Samples.Resources", GetType(Resources).Assembly)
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
        
        Friend ReadOnly Property AboutDescription() As String
            Get
                Return ResourceManager.GetString("AboutDescription", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AboutTitle() As String
            Get
                Return ResourceManager.GetString("AboutTitle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Application() As String
            Get
                Return ResourceManager.GetString("Application", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ApplicationTitle() As String
            Get
                Return ResourceManager.GetString("ApplicationTitle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BlackTooltip() As String
            Get
                Return ResourceManager.GetString("BlackTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BlueTooltip() As String
            Get
                Return ResourceManager.GetString("BlueTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Calendar() As String
            Get
                Return ResourceManager.GetString("Calendar", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Customers() As String
            Get
                Return ResourceManager.GetString("Customers", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Data() As String
            Get
                Return ResourceManager.GetString("Data", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Employees() As String
            Get
                Return ResourceManager.GetString("Employees", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ExitCaption() As String
            Get
                Return ResourceManager.GetString("ExitCaption", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ExitTooltip() As String
            Get
                Return ResourceManager.GetString("ExitTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Main() As String
            Get
                Return ResourceManager.GetString("Main", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property None() As String
            Get
                Return ResourceManager.GetString("None", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Office2003Tooltip() As String
            Get
                Return ResourceManager.GetString("Office2003Tooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Office2007Tooltip() As String
            Get
                Return ResourceManager.GetString("Office2007Tooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OrderNumber() As String
            Get
                Return ResourceManager.GetString("OrderNumber", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Orders() As String
            Get
                Return ResourceManager.GetString("Orders", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Products() As String
            Get
                Return ResourceManager.GetString("Products", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SilverTooltip() As String
            Get
                Return ResourceManager.GetString("SilverTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ViewStyleTooltip() As String
            Get
                Return ResourceManager.GetString("ViewStyleTooltip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property VS2005Tooltip() As String
            Get
                Return ResourceManager.GetString("VS2005Tooltip", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
