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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property CS_CodeViewerFilePath() As String
            Get
                Return ResourceManager.GetString("CS_CodeViewerFilePath", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Checked() As String
            Get
                Return ResourceManager.GetString("Checked", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CodeViewerTitle() As String
            Get
                Return ResourceManager.GetString("CodeViewerTitle", resourceCulture)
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

        Friend ReadOnly Property Glyph_About() As String
            Get
                Return ResourceManager.GetString("Glyph_About", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_Appearance_Properties() As String
            Get
                Return ResourceManager.GetString("Glyph_Appearance_Properties", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_BackColor() As String
            Get
                Return ResourceManager.GetString("Glyph_BackColor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_BaseColor() As String
            Get
                Return ResourceManager.GetString("Glyph_BaseColor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_BorderColor() As String
            Get
                Return ResourceManager.GetString("Glyph_BorderColor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_CheckBoxGlyphSettings() As String
            Get
                Return ResourceManager.GetString("Glyph_CheckBoxGlyphSettings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_CheckedAppearances() As String
            Get
                Return ResourceManager.GetString("Glyph_CheckedAppearances", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_Color_Properties() As String
            Get
                Return ResourceManager.GetString("Glyph_Color_Properties", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_DisabledAppearance() As String
            Get
                Return ResourceManager.GetString("Glyph_DisabledAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_ForeColor() As String
            Get
                Return ResourceManager.GetString("Glyph_ForeColor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_IndeterminateAppearances() As String
            Get
                Return ResourceManager.GetString("Glyph_IndeterminateAppearances", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_MouseOverAppearance() As String
            Get
                Return ResourceManager.GetString("Glyph_MouseOverAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_NormalAppearance() As String
            Get
                Return ResourceManager.GetString("Glyph_NormalAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_PressedAndOverAppearance() As String
            Get
                Return ResourceManager.GetString("Glyph_PressedAndOverAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_PressedAppearance() As String
            Get
                Return ResourceManager.GetString("Glyph_PressedAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_RadioButtonGlyphSettings() As String
            Get
                Return ResourceManager.GetString("Glyph_RadioButtonGlyphSettings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_Settings_Properties() As String
            Get
                Return ResourceManager.GetString("Glyph_Settings_Properties", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_Size() As String
            Get
                Return ResourceManager.GetString("Glyph_Size", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Glyph_UncheckedAppearances() As String
            Get
                Return ResourceManager.GetString("Glyph_UncheckedAppearances", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Indeterminate() As String
            Get
                Return ResourceManager.GetString("Indeterminate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SampleTitle() As String
            Get
                Return ResourceManager.GetString("SampleTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Unchecked() As String
            Get
                Return ResourceManager.GetString("Unchecked", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VB_CodeViewerFilePath() As String
            Get
                Return ResourceManager.GetString("VB_CodeViewerFilePath", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
