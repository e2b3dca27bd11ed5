''' <summary>
''' Construction defers entirely to InitializeComponent; add further initialization after it in the
''' constructor.
''' </summary>
Public Class GridBagLayoutWeightDialog

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
