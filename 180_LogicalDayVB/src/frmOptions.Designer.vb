<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            RemoveHandler chkAdjustAppointmentTimes.CheckedChanged, AddressOf Me.OnCheckedChanged
            RemoveHandler chkDisplayMessage.CheckedChanged, AddressOf Me.OnCheckedChanged
            RemoveHandler chkPrompt.CheckedChanged, AddressOf Me.OnCheckedChanged
            RemoveHandler chkAdjustAppointmentTimes.CheckedChanged, AddressOf Me.OnUIDirtied
            RemoveHandler chkDisplayMessage.CheckedChanged, AddressOf Me.OnUIDirtied
            RemoveHandler chkPrompt.CheckedChanged, AddressOf Me.OnUIDirtied
            RemoveHandler txtMessage.TextChanged, AddressOf Me.OnUIDirtied
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents fraOptions As System.Windows.Forms.GroupBox
    Friend WithEvents chkPrompt As System.Windows.Forms.CheckBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents chkDisplayMessage As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdjustAppointmentTimes As System.Windows.Forms.CheckBox
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.fraOptions = New System.Windows.Forms.GroupBox()
        Me.chkPrompt = New System.Windows.Forms.CheckBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.chkDisplayMessage = New System.Windows.Forms.CheckBox()
        Me.chkAdjustAppointmentTimes = New System.Windows.Forms.CheckBox()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.fraOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraOptions
        '
        Me.fraOptions.Controls.Add(Me.chkPrompt)
        Me.fraOptions.Controls.Add(Me.txtMessage)
        Me.fraOptions.Controls.Add(Me.chkDisplayMessage)
        Me.fraOptions.Controls.Add(Me.chkAdjustAppointmentTimes)
        resources.ApplyResources(Me.fraOptions, "fraOptions")
        Me.fraOptions.Name = "fraOptions"
        Me.fraOptions.TabStop = False
        '
        'chkPrompt
        '
        resources.ApplyResources(Me.chkPrompt, "chkPrompt")
        Me.chkPrompt.Name = "chkPrompt"
        '
        'txtMessage
        '
        resources.ApplyResources(Me.txtMessage, "txtMessage")
        Me.txtMessage.Name = "txtMessage"
        '
        'chkDisplayMessage
        '
        Me.chkDisplayMessage.Checked = True
        Me.chkDisplayMessage.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkDisplayMessage, "chkDisplayMessage")
        Me.chkDisplayMessage.Name = "chkDisplayMessage"
        '
        'chkAdjustAppointmentTimes
        '
        resources.ApplyResources(Me.chkAdjustAppointmentTimes, "chkAdjustAppointmentTimes")
        Me.chkAdjustAppointmentTimes.Name = "chkAdjustAppointmentTimes"
        '
        'cmdOk
        '
        resources.ApplyResources(Me.cmdOk, "cmdOk")
        Me.cmdOk.Name = "cmdOk"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.cmdCancel, "cmdCancel")
        Me.cmdCancel.Name = "cmdCancel"
        '
        'frmOptions
        '
        Me.AcceptButton = Me.cmdOk
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.cmdCancel
        Me.Controls.Add(Me.fraOptions)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdCancel)
        Me.Name = "frmOptions"
        Me.fraOptions.ResumeLayout(False)
        Me.fraOptions.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
