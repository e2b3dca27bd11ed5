Namespace My

    ' My.Settings: the settings class's default instance (the rest of the settings designer file).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Infragistics.Win.Samples.My.MySettings
            Get
                Return Global.Infragistics.Win.Samples.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
