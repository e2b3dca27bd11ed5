<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainDialogBase
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlTitleArea As TitlePanel
    Friend WithEvents picLogo As PictureBox
    Friend WithEvents lblComponent As Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(MainDialogBase))
        Me.pnlTitleArea = New TitlePanel()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.lblComponent = New System.Windows.Forms.Label()
        Me.pnlTitleArea.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTitleArea
        '
        Me.pnlTitleArea.BackColor = System.Drawing.Color.White
        Me.pnlTitleArea.Controls.Add(Me.picLogo)
        Me.pnlTitleArea.Controls.Add(Me.lblComponent)
        resources.ApplyResources(Me.pnlTitleArea, "pnlTitleArea")
        Me.pnlTitleArea.Name = "pnlTitleArea"
        '
        'picLogo
        '
        resources.ApplyResources(Me.picLogo, "picLogo")
        Me.picLogo.Name = "picLogo"
        Me.picLogo.TabStop = False
        '
        'lblComponent
        '
        resources.ApplyResources(Me.lblComponent, "lblComponent")
        Me.lblComponent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblComponent.Name = "lblComponent"
        '
        'MainDialogBase
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.pnlTitleArea)
        Me.Name = "MainDialogBase"
        Me.pnlTitleArea.ResumeLayout(False)
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
