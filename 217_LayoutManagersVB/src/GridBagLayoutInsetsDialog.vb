' A Windows Forms dialog; the constructor runs the Form base constructor, then
' InitializeComponent.
Imports System.Windows.Forms
Public Class GridBagLayoutInsetsDialog
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub
End Class
