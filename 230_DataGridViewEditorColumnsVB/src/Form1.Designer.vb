<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.lblHatchStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.cboHatchStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkFlatMode = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblGradientStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.dataGridView1 = New System.Windows.Forms.DataGridView()
        Me.cboButtonStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboGradientStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkThemes = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ucpBackColor2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.lblBackColor2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ucpForeColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.lblButtonStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.lblForeColor = New Infragistics.Win.Misc.UltraLabel()
        Me.ucpBackColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblBackColor = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.cboHatchStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFlatMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboButtonStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGradientStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkThemes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpBackColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpForeColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpBackColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHatchStyle
        '
        resources.ApplyResources(Me.lblHatchStyle, "lblHatchStyle")
        Me.lblHatchStyle.Name = "lblHatchStyle"
        '
        'cboHatchStyle
        '
        resources.ApplyResources(Me.cboHatchStyle, "cboHatchStyle")
        Me.cboHatchStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboHatchStyle.Name = "cboHatchStyle"
        '
        'chkFlatMode
        '
        resources.ApplyResources(Me.chkFlatMode, "chkFlatMode")
        Me.chkFlatMode.Name = "chkFlatMode"
        '
        'lblGradientStyle
        '
        resources.ApplyResources(Me.lblGradientStyle, "lblGradientStyle")
        Me.lblGradientStyle.Name = "lblGradientStyle"
        '
        'dataGridView1
        '
        resources.ApplyResources(Me.dataGridView1, "dataGridView1")
        Me.dataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dataGridView1.Name = "dataGridView1"
        '
        'cboButtonStyle
        '
        resources.ApplyResources(Me.cboButtonStyle, "cboButtonStyle")
        Me.cboButtonStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboButtonStyle.Name = "cboButtonStyle"
        '
        'cboGradientStyle
        '
        resources.ApplyResources(Me.cboGradientStyle, "cboGradientStyle")
        Me.cboGradientStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboGradientStyle.Name = "cboGradientStyle"
        '
        'chkThemes
        '
        resources.ApplyResources(Me.chkThemes, "chkThemes")
        Me.chkThemes.Checked = True
        Me.chkThemes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkThemes.Name = "chkThemes"
        '
        'ucpBackColor2
        '
        resources.ApplyResources(Me.ucpBackColor2, "ucpBackColor2")
        Me.ucpBackColor2.Name = "ucpBackColor2"
        '
        'lblBackColor2
        '
        resources.ApplyResources(Me.lblBackColor2, "lblBackColor2")
        Me.lblBackColor2.Name = "lblBackColor2"
        '
        'ucpForeColor
        '
        resources.ApplyResources(Me.ucpForeColor, "ucpForeColor")
        Me.ucpForeColor.Name = "ucpForeColor"
        '
        'lblButtonStyle
        '
        resources.ApplyResources(Me.lblButtonStyle, "lblButtonStyle")
        Me.lblButtonStyle.Name = "lblButtonStyle"
        '
        'lblForeColor
        '
        resources.ApplyResources(Me.lblForeColor, "lblForeColor")
        Me.lblForeColor.Name = "lblForeColor"
        '
        'ucpBackColor
        '
        resources.ApplyResources(Me.ucpBackColor, "ucpBackColor")
        Me.ucpBackColor.Name = "ucpBackColor"
        '
        'ultraGroupBox1
        '
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Controls.Add(Me.lblButtonStyle)
        Me.ultraGroupBox1.Controls.Add(Me.ultraGroupBox2)
        Me.ultraGroupBox1.Controls.Add(Me.chkFlatMode)
        Me.ultraGroupBox1.Controls.Add(Me.cboButtonStyle)
        Me.ultraGroupBox1.Controls.Add(Me.chkThemes)
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'ultraGroupBox2
        '
        resources.ApplyResources(Me.ultraGroupBox2, "ultraGroupBox2")
        Me.ultraGroupBox2.Controls.Add(Me.lblHatchStyle)
        Me.ultraGroupBox2.Controls.Add(Me.cboHatchStyle)
        Me.ultraGroupBox2.Controls.Add(Me.lblGradientStyle)
        Me.ultraGroupBox2.Controls.Add(Me.cboGradientStyle)
        Me.ultraGroupBox2.Controls.Add(Me.ucpBackColor2)
        Me.ultraGroupBox2.Controls.Add(Me.lblBackColor2)
        Me.ultraGroupBox2.Controls.Add(Me.ucpForeColor)
        Me.ultraGroupBox2.Controls.Add(Me.lblForeColor)
        Me.ultraGroupBox2.Controls.Add(Me.ucpBackColor)
        Me.ultraGroupBox2.Controls.Add(Me.lblBackColor)
        Me.ultraGroupBox2.Name = "ultraGroupBox2"
        '
        'lblBackColor
        '
        resources.ApplyResources(Me.lblBackColor, "lblBackColor")
        Me.lblBackColor.Name = "lblBackColor"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.dataGridView1)
        Me.Controls.Add(Me.ultraGroupBox1)
        Me.Name = "Form1"
        CType(Me.cboHatchStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFlatMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboButtonStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGradientStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkThemes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpBackColor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpForeColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpBackColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        Me.ultraGroupBox1.PerformLayout()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox2.ResumeLayout(False)
        Me.ultraGroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHatchStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboHatchStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkFlatMode As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblGradientStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cboButtonStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboGradientStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkThemes As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ucpBackColor2 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents lblBackColor2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ucpForeColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents lblButtonStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblForeColor As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ucpBackColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblBackColor As Infragistics.Win.Misc.UltraLabel

End Class
