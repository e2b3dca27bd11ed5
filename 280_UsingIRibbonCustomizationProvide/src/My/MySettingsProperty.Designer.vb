Option Strict On
Option Explicit On

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Using_IRibbonCustomizationProvider.Settings
            Get
                Return Global.Using_IRibbonCustomizationProvider.Settings.Default
            End Get
        End Property
    End Module
End Namespace
