' A Windows Forms dialog whose constructor does nothing but call InitializeComponent.
Imports System.Windows.Forms
Public Class GridBagLayoutExampleDialog
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.InitializeComponent()

    End Sub
End Class
