<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lblDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSymbol = New System.Windows.Forms.TextBox()
        Me.cmdStartStop = New Infragistics.Win.Misc.UltraButton()
        Me.lnkLookup = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel()
        Me.SuspendLayout()
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'txtSymbol
        '
        resources.ApplyResources(Me.txtSymbol, "txtSymbol")
        Me.txtSymbol.Name = "txtSymbol"
        '
        'cmdStartStop
        '
        resources.ApplyResources(Me.cmdStartStop, "cmdStartStop")
        Me.cmdStartStop.Name = "cmdStartStop"
        '
        'lnkLookup
        '
        resources.ApplyResources(Me.lnkLookup, "lnkLookup")
        Me.lnkLookup.Name = "lnkLookup"
        Me.lnkLookup.TabStop = True
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lnkLookup)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtSymbol)
        Me.Controls.Add(Me.cmdStartStop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmMain"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lblDescription As Infragistics.Win.Misc.UltraLabel
    Private WithEvents txtSymbol As System.Windows.Forms.TextBox
    Private WithEvents cmdStartStop As Infragistics.Win.Misc.UltraButton
    Private WithEvents lnkLookup As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel

End Class
