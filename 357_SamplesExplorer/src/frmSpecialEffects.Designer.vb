Option Strict On
Option Explicit On
Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpecialEffects
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblDisclaimer As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpecialEffects))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblDisclaimer = New System.Windows.Forms.Label()
        Me.cboCellEffect = New System.Windows.Forms.ComboBox()
        Me.lblCellEffect = New System.Windows.Forms.Label()
        Me.chkEnableExpand = New System.Windows.Forms.CheckBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.gridSpecialEffects = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.gridSpecialEffects, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.lblDisclaimer)
        Me.Panel1.Controls.Add(Me.cboCellEffect)
        Me.Panel1.Controls.Add(Me.lblCellEffect)
        Me.Panel1.Controls.Add(Me.chkEnableExpand)
        Me.Panel1.Controls.Add(Me.lblDescription)
        Me.Panel1.Controls.Add(Me.btnTitle)
        Me.Panel1.Name = "Panel1"
        '
        'lblDisclaimer
        '
        resources.ApplyResources(Me.lblDisclaimer, "lblDisclaimer")
        Me.lblDisclaimer.ForeColor = System.Drawing.Color.Red
        Me.lblDisclaimer.Name = "lblDisclaimer"
        '
        'cboCellEffect
        '
        resources.ApplyResources(Me.cboCellEffect, "cboCellEffect")
        Me.cboCellEffect.Name = "cboCellEffect"
        '
        'lblCellEffect
        '
        resources.ApplyResources(Me.lblCellEffect, "lblCellEffect")
        Me.lblCellEffect.Name = "lblCellEffect"
        '
        'chkEnableExpand
        '
        resources.ApplyResources(Me.chkEnableExpand, "chkEnableExpand")
        Me.chkEnableExpand.Name = "chkEnableExpand"
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'gridSpecialEffects
        '
        resources.ApplyResources(Me.gridSpecialEffects, "gridSpecialEffects")
        Me.gridSpecialEffects.Name = "gridSpecialEffects"
        '
        'Timer1
        '
        '
        'frmSpecialEffects
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.gridSpecialEffects)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmSpecialEffects"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.gridSpecialEffects, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents chkEnableExpand As System.Windows.Forms.CheckBox
    Friend WithEvents gridSpecialEffects As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblCellEffect As System.Windows.Forms.Label
    Friend WithEvents cboCellEffect As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
End Namespace
