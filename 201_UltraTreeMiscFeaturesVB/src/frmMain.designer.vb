Option Explicit On
Option Strict On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components) Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents ultraColorPicker1 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents ultraFontNameEditor1 As Infragistics.Win.UltraWinEditors.UltraFontNameEditor
    Friend WithEvents ultraDateTimeEditor1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents textBox1 As System.Windows.Forms.TextBox
    Friend WithEvents button1 As System.Windows.Forms.Button
    Friend WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents listBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ultraTree1 As Infragistics.Win.UltraWinTree.UltraTree

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.splitter1 = New System.Windows.Forms.Splitter
        Me.panel1 = New System.Windows.Forms.Panel
        Me.ultraColorPicker1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.ultraFontNameEditor1 = New Infragistics.Win.UltraWinEditors.UltraFontNameEditor
        Me.ultraDateTimeEditor1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.textBox1 = New System.Windows.Forms.TextBox
        Me.button1 = New System.Windows.Forms.Button
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.listBox1 = New System.Windows.Forms.ListBox
        Me.ultraTree1 = New Infragistics.Win.UltraWinTree.UltraTree
        Me.panel1.SuspendLayout()
        CType(Me.ultraColorPicker1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraFontNameEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'splitter1
        '
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.ultraColorPicker1)
        Me.panel1.Controls.Add(Me.ultraFontNameEditor1)
        Me.panel1.Controls.Add(Me.ultraDateTimeEditor1)
        Me.panel1.Controls.Add(Me.groupBox2)
        Me.panel1.Controls.Add(Me.button1)
        Me.panel1.Controls.Add(Me.groupBox1)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'ultraColorPicker1
        '
        resources.ApplyResources(Me.ultraColorPicker1, "ultraColorPicker1")
        Me.ultraColorPicker1.Name = "ultraColorPicker1"
        '
        'ultraFontNameEditor1
        '
        resources.ApplyResources(Me.ultraFontNameEditor1, "ultraFontNameEditor1")
        Me.ultraFontNameEditor1.Name = "ultraFontNameEditor1"
        '
        'ultraDateTimeEditor1
        '
        Me.ultraDateTimeEditor1.DateTime = New Date(2003, 9, 15, 0, 0, 0, 0)
        resources.ApplyResources(Me.ultraDateTimeEditor1, "ultraDateTimeEditor1")
        Me.ultraDateTimeEditor1.Name = "ultraDateTimeEditor1"
        Me.ultraDateTimeEditor1.Value = New Date(2003, 9, 15, 0, 0, 0, 0)
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.textBox1)
        resources.ApplyResources(Me.groupBox2, "groupBox2")
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.TabStop = False
        '
        'textBox1
        '
        resources.ApplyResources(Me.textBox1, "textBox1")
        Me.textBox1.Name = "textBox1"
        Me.textBox1.ReadOnly = True
        '
        'button1
        '
        resources.ApplyResources(Me.button1, "button1")
        Me.button1.Name = "button1"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.listBox1)
        resources.ApplyResources(Me.groupBox1, "groupBox1")
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.TabStop = False
        Me.groupBox1.Tag = ""
        '
        'listBox1
        '
        resources.ApplyResources(Me.listBox1, "listBox1")
        Me.listBox1.Name = "listBox1"
        '
        'ultraTree1
        '
        resources.ApplyResources(Me.ultraTree1, "ultraTree1")
        Me.ultraTree1.Name = "ultraTree1"
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.splitter1)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.ultraTree1)
        Me.Name = "frmMain"
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        CType(Me.ultraColorPicker1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraFontNameEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub 'InitializeComponent

End Class 'frmMain
