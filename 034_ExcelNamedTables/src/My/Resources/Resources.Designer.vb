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

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Excel_NamedTables.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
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

        Friend ReadOnly Property FilterValues() As String
            Get
                Return ResourceManager.GetString("FilterValues", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NamedTables_SaveError() As String
            Get
                Return ResourceManager.GetString("NamedTables_SaveError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NamedTables_WorksheetName() As String
            Get
                Return ResourceManager.GetString("NamedTables_WorksheetName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SortDirectionValues() As String
            Get
                Return ResourceManager.GetString("SortDirectionValues", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
