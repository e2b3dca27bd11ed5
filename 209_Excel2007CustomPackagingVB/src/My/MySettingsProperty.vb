' Exposes the project's settings as My.Settings through a module whose one property returns the
' settings class's Default instance.
Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings instead of naming the module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Excel_2007_Custom_Packaging_VB.My.MySettings
            Get
                Return Global.Excel_2007_Custom_Packaging_VB.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
