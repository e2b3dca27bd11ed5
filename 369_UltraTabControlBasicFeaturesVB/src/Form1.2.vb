' Runs this form as the application's main window on an STA thread and frees its component
' container on disposal.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Partial Public Class Form1


    Inherits System.Windows.Forms.Form

#Region "Class Variables"

#End Region

    <System.STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1())
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Dispose"
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on explicit disposal, not during finalization; the base call
        ' runs in both cases.
        If (disposing) Then
            If (Not (components) Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
