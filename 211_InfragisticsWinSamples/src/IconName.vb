''' <summary>
''' Identifies the icons used by the application.
''' </summary>
Public Enum IconName
    ''' <summary>
    ''' Shows the general application icon.
    ''' </summary>
    App_16

    ''' <summary>
    ''' Show for example a stock using an information icon.
    ''' </summary>
    Info_32

    ''' <summary>
    ''' Used when turning off the desktop alert.
    ''' </summary>
    NoMore_16

    ''' <summary>
    ''' Show the data history.
    ''' </summary>
    Data_16

    ''' <summary>
    ''' Used on the close button for the desktop alert.
    ''' </summary>
    Exit_16


    ''' <summary>
    ''' Use to show a new low.
    ''' </summary>
    Warning_32

    ''' <summary>
    ''' Use to show a new high.
    ''' </summary>
    Star_32

    ''' <summary>
    ''' Show the web service being unavailable.
    ''' </summary>
    Offline_32

End Enum
