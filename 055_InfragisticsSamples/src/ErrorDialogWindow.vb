' Class whose constructor only calls InitializeComponent, with no other setup.
Imports System.Windows.Forms

Public Class ErrorDialogWindow

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
