' Gives code a My.Settings shortcut to the sample's shared MySettings.Default; HideModuleName lets
' callers leave out the module name.
Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Infragistics.Win.Misc.Samples.My.MySettings
            Get
                Return Global.Infragistics.Win.Misc.Samples.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
