Namespace My

    ''' <summary>
    ''' Gives My.Settings: the one shared instance of the project's settings class.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.WinGaugeSamplesExplorerVB.Samples.My.MySettings
            Get
                Return Global.WinGaugeSamplesExplorerVB.Samples.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
