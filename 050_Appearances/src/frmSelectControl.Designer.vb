Partial Public Class frmSelectControl
    Inherits System.Windows.Forms.Form

    Friend WithEvents optUltraMonthViewSingle As System.Windows.Forms.RadioButton
    Friend WithEvents optUltraWeekView As System.Windows.Forms.RadioButton
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblPrompt As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button

#Region " Windows Form Designer generated code "

    Public Sub New()
        InitializeComponent()
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectControl))
        Me.lblPrompt = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.optUltraMonthViewSingle = New System.Windows.Forms.RadioButton
        Me.optUltraWeekView = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'lblPrompt
        '
        Me.lblPrompt.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblPrompt, "lblPrompt")
        Me.lblPrompt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPrompt.Name = "lblPrompt"
        '
        'cmdCancel
        '
        resources.ApplyResources(Me.cmdCancel, "cmdCancel")
        Me.cmdCancel.Name = "cmdCancel"
        '
        'cmdOK
        '
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        Me.cmdOK.Name = "cmdOK"
        '
        'optUltraMonthViewSingle
        '
        resources.ApplyResources(Me.optUltraMonthViewSingle, "optUltraMonthViewSingle")
        Me.optUltraMonthViewSingle.Name = "optUltraMonthViewSingle"
        '
        'optUltraWeekView
        '
        resources.ApplyResources(Me.optUltraWeekView, "optUltraWeekView")
        Me.optUltraWeekView.Name = "optUltraWeekView"
        '
        'frmSelectControl
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.lblPrompt)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.optUltraWeekView)
        Me.Controls.Add(Me.optUltraMonthViewSingle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSelectControl"
        Me.ResumeLayout(False)

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
