''' <summary>
''' All nine buttons share grid cell 0,0 and differ only in anchor.
''' </summary>
Public Class GridBagLayoutAnchorDialog

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


End Class
