<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ErrorDialogWindow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ErrorDialogWindow))
        Me.ultraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.txtError = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblErrorDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        Me.btnOk = New Infragistics.Win.Misc.UltraButton()
        Me.ultraPanel1.ClientArea.SuspendLayout()
        Me.ultraPanel1.SuspendLayout()
        CType(Me.txtError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraPanel1
        '
        '
        'ultraPanel1.ClientArea
        '
        Me.ultraPanel1.ClientArea.Controls.Add(Me.txtError)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.lblErrorDescription)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.btnCancel)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.btnOk)
        resources.ApplyResources(Me.ultraPanel1, "ultraPanel1")
        Me.ultraPanel1.Name = "ultraPanel1"
        '
        'txtError
        '
        resources.ApplyResources(Me.txtError, "txtError")
        Me.txtError.Name = "txtError"
        '
        'lblErrorDescription
        '
        resources.ApplyResources(Me.lblErrorDescription, "lblErrorDescription")
        Me.lblErrorDescription.Name = "lblErrorDescription"
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        '
        'btnOk
        '
        resources.ApplyResources(Me.btnOk, "btnOk")
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Name = "btnOk"
        '
        'ErrorDialogWindow
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ultraPanel1)
        Me.Name = "ErrorDialogWindow"
        Me.ultraPanel1.ClientArea.ResumeLayout(False)
        Me.ultraPanel1.ClientArea.PerformLayout()
        Me.ultraPanel1.ResumeLayout(False)
        CType(Me.txtError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ultraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents txtError As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents lblErrorDescription As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnOk As Infragistics.Win.Misc.UltraButton
End Class
