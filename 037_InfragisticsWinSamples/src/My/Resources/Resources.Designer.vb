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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Infragistics.Win.Samples.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Checked() As String
            Get
                Return ResourceManager.GetString("Checked", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GlyphStyleCustom() As String
            Get
                Return ResourceManager.GetString("GlyphStyleCustom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GlyphStyleOffice2007() As String
            Get
                Return ResourceManager.GetString("GlyphStyleOffice2007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GlyphStyleStandardNoThemes() As String
            Get
                Return ResourceManager.GetString("GlyphStyleStandardNoThemes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GlyphStyleStandardUseThemes() As String
            Get
                Return ResourceManager.GetString("GlyphStyleStandardUseThemes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Indeterminate() As String
            Get
                Return ResourceManager.GetString("Indeterminate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Unchecked() As String
            Get
                Return ResourceManager.GetString("Unchecked", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
