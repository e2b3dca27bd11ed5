''' <summary>
''' Its constructor just calls InitializeComponent, so any added setup belongs after that call.
''' </summary>
Public Class GridBagLayoutOriginSpanDialog

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
