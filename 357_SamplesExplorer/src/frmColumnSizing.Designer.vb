Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColumnSizing
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkEnableAlphaBlending As System.Windows.Forms.CheckBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents gridColumnSizing As Infragistics.Win.UltraWinGrid.UltraGrid


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmColumnSizing))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkAutoFillToColumn = New System.Windows.Forms.CheckBox
        Me.chkDefaultColumnSizing = New System.Windows.Forms.CheckBox
        Me.chkEnableAlphaBlending = New System.Windows.Forms.CheckBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.btnTitle = New System.Windows.Forms.Button
        Me.gridColumnSizing = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1.SuspendLayout()
        CType(Me.gridColumnSizing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkAutoFillToColumn)
        Me.Panel1.Controls.Add(Me.chkDefaultColumnSizing)
        Me.Panel1.Controls.Add(Me.chkEnableAlphaBlending)
        Me.Panel1.Controls.Add(Me.lblDescription)
        Me.Panel1.Controls.Add(Me.btnTitle)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'chkAutoFillToColumn
        '
        resources.ApplyResources(Me.chkAutoFillToColumn, "chkAutoFillToColumn")
        Me.chkAutoFillToColumn.Name = "chkAutoFillToColumn"
        '
        'chkDefaultColumnSizing
        '
        resources.ApplyResources(Me.chkDefaultColumnSizing, "chkDefaultColumnSizing")
        Me.chkDefaultColumnSizing.Name = "chkDefaultColumnSizing"
        '
        'chkEnableAlphaBlending
        '
        resources.ApplyResources(Me.chkEnableAlphaBlending, "chkEnableAlphaBlending")
        Me.chkEnableAlphaBlending.Name = "chkEnableAlphaBlending"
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
        'gridColumnSizing
        '
        Me.gridColumnSizing.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        resources.ApplyResources(Me.gridColumnSizing, "gridColumnSizing")
        Me.gridColumnSizing.Name = "gridColumnSizing"
        '
        'frmColumnSizing
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.gridColumnSizing)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmColumnSizing"
        Me.Panel1.ResumeLayout(False)
        CType(Me.gridColumnSizing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkDefaultColumnSizing As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoFillToColumn As System.Windows.Forms.CheckBox

End Class
End Namespace
