Namespace SamplesExplorer
Partial Public Class VisualCueForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
            timer.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Windows Form Designer generated code"

    '''<summary>
    ''' Required method for Designer support - do not modify 
    ''' the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VisualCueForm))
        Me.SuspendLayout()
        '
        'VisualCueForm
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "VisualCueForm"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
