<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.cboIncrementUltraMaskedEdit = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboIncrementUltraDateTimeEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboIncrementUltraCurrencyEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboIncrementUltraNumericEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.label5 = New System.Windows.Forms.Label()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.lblMaxUltraMaskedEdit = New System.Windows.Forms.Label()
        Me.lblMinUltraMaskedEdit = New System.Windows.Forms.Label()
        Me.lblMaxUltraDateTimeEditor = New System.Windows.Forms.Label()
        Me.lblMinUltraDateTimeEditor = New System.Windows.Forms.Label()
        Me.lblMaxUltraCurrencyEditor = New System.Windows.Forms.Label()
        Me.lblMinUltraCurrencyEditor = New System.Windows.Forms.Label()
        Me.lblMaxUltraNumericEditor = New System.Windows.Forms.Label()
        Me.lblMinUltraNumericEditor = New System.Windows.Forms.Label()
        Me.ckUltraMaskedEdit = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ckUltraDateTimeEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ckUltraCurrencyEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ckUltraNumericEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.ultraMaskedEdit1 = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.ultraDateTimeEditor1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.ultraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraCurrencyEditor1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        CType(Me.cboIncrementUltraMaskedEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboIncrementUltraDateTimeEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboIncrementUltraCurrencyEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboIncrementUltraNumericEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUltraMaskedEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUltraDateTimeEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUltraCurrencyEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUltraNumericEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCurrencyEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboIncrementUltraMaskedEdit
        '
        Me.cboIncrementUltraMaskedEdit.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboIncrementUltraMaskedEdit, "cboIncrementUltraMaskedEdit")
        Me.cboIncrementUltraMaskedEdit.Name = "cboIncrementUltraMaskedEdit"
        '
        'cboIncrementUltraDateTimeEditor
        '
        Me.cboIncrementUltraDateTimeEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboIncrementUltraDateTimeEditor, "cboIncrementUltraDateTimeEditor")
        Me.cboIncrementUltraDateTimeEditor.Name = "cboIncrementUltraDateTimeEditor"
        '
        'cboIncrementUltraCurrencyEditor
        '
        Me.cboIncrementUltraCurrencyEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboIncrementUltraCurrencyEditor, "cboIncrementUltraCurrencyEditor")
        Me.cboIncrementUltraCurrencyEditor.Name = "cboIncrementUltraCurrencyEditor"
        '
        'cboIncrementUltraNumericEditor
        '
        Me.cboIncrementUltraNumericEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cboIncrementUltraNumericEditor, "cboIncrementUltraNumericEditor")
        Me.cboIncrementUltraNumericEditor.Name = "cboIncrementUltraNumericEditor"
        '
        'label5
        '
        resources.ApplyResources(Me.label5, "label5")
        Me.label5.Name = "label5"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.ultraLabel1.Appearance = Appearance1
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'label6
        '
        resources.ApplyResources(Me.label6, "label6")
        Me.label6.Name = "label6"
        '
        'label7
        '
        resources.ApplyResources(Me.label7, "label7")
        Me.label7.Name = "label7"
        '
        'lblMaxUltraMaskedEdit
        '
        resources.ApplyResources(Me.lblMaxUltraMaskedEdit, "lblMaxUltraMaskedEdit")
        Me.lblMaxUltraMaskedEdit.Name = "lblMaxUltraMaskedEdit"
        '
        'lblMinUltraMaskedEdit
        '
        resources.ApplyResources(Me.lblMinUltraMaskedEdit, "lblMinUltraMaskedEdit")
        Me.lblMinUltraMaskedEdit.Name = "lblMinUltraMaskedEdit"
        '
        'lblMaxUltraDateTimeEditor
        '
        resources.ApplyResources(Me.lblMaxUltraDateTimeEditor, "lblMaxUltraDateTimeEditor")
        Me.lblMaxUltraDateTimeEditor.Name = "lblMaxUltraDateTimeEditor"
        '
        'lblMinUltraDateTimeEditor
        '
        resources.ApplyResources(Me.lblMinUltraDateTimeEditor, "lblMinUltraDateTimeEditor")
        Me.lblMinUltraDateTimeEditor.Name = "lblMinUltraDateTimeEditor"
        '
        'lblMaxUltraCurrencyEditor
        '
        resources.ApplyResources(Me.lblMaxUltraCurrencyEditor, "lblMaxUltraCurrencyEditor")
        Me.lblMaxUltraCurrencyEditor.Name = "lblMaxUltraCurrencyEditor"
        '
        'lblMinUltraCurrencyEditor
        '
        resources.ApplyResources(Me.lblMinUltraCurrencyEditor, "lblMinUltraCurrencyEditor")
        Me.lblMinUltraCurrencyEditor.Name = "lblMinUltraCurrencyEditor"
        '
        'lblMaxUltraNumericEditor
        '
        resources.ApplyResources(Me.lblMaxUltraNumericEditor, "lblMaxUltraNumericEditor")
        Me.lblMaxUltraNumericEditor.Name = "lblMaxUltraNumericEditor"
        '
        'lblMinUltraNumericEditor
        '
        resources.ApplyResources(Me.lblMinUltraNumericEditor, "lblMinUltraNumericEditor")
        Me.lblMinUltraNumericEditor.Name = "lblMinUltraNumericEditor"
        '
        'ckUltraMaskedEdit
        '
        Me.ckUltraMaskedEdit.Checked = True
        Me.ckUltraMaskedEdit.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ckUltraMaskedEdit, "ckUltraMaskedEdit")
        Me.ckUltraMaskedEdit.Name = "ckUltraMaskedEdit"
        '
        'ckUltraDateTimeEditor
        '
        Me.ckUltraDateTimeEditor.Checked = True
        Me.ckUltraDateTimeEditor.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ckUltraDateTimeEditor, "ckUltraDateTimeEditor")
        Me.ckUltraDateTimeEditor.Name = "ckUltraDateTimeEditor"
        '
        'ckUltraCurrencyEditor
        '
        Me.ckUltraCurrencyEditor.Checked = True
        Me.ckUltraCurrencyEditor.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ckUltraCurrencyEditor, "ckUltraCurrencyEditor")
        Me.ckUltraCurrencyEditor.Name = "ckUltraCurrencyEditor"
        '
        'ckUltraNumericEditor
        '
        Me.ckUltraNumericEditor.Checked = True
        Me.ckUltraNumericEditor.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ckUltraNumericEditor, "ckUltraNumericEditor")
        Me.ckUltraNumericEditor.Name = "ckUltraNumericEditor"
        '
        'label4
        '
        resources.ApplyResources(Me.label4, "label4")
        Me.label4.Name = "label4"
        '
        'label3
        '
        resources.ApplyResources(Me.label3, "label3")
        Me.label3.Name = "label3"
        '
        'label2
        '
        resources.ApplyResources(Me.label2, "label2")
        Me.label2.Name = "label2"
        '
        'label1
        '
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'ultraMaskedEdit1
        '
        resources.ApplyResources(Me.ultraMaskedEdit1, "ultraMaskedEdit1")
        Me.ultraMaskedEdit1.Name = "ultraMaskedEdit1"
        Me.ultraMaskedEdit1.NonAutoSizeHeight = 20
        '
        'ultraDateTimeEditor1
        '
        resources.ApplyResources(Me.ultraDateTimeEditor1, "ultraDateTimeEditor1")
        Me.ultraDateTimeEditor1.MaskInput = "{LOC}mm/dd/yyyy hh:mm:ss tt"
        Me.ultraDateTimeEditor1.Name = "ultraDateTimeEditor1"
        '
        'ultraNumericEditor1
        '
        resources.ApplyResources(Me.ultraNumericEditor1, "ultraNumericEditor1")
        Me.ultraNumericEditor1.Name = "ultraNumericEditor1"
        '
        'ultraCurrencyEditor1
        '
        resources.ApplyResources(Me.ultraCurrencyEditor1, "ultraCurrencyEditor1")
        Me.ultraCurrencyEditor1.Name = "ultraCurrencyEditor1"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cboIncrementUltraMaskedEdit)
        Me.Controls.Add(Me.cboIncrementUltraDateTimeEditor)
        Me.Controls.Add(Me.cboIncrementUltraCurrencyEditor)
        Me.Controls.Add(Me.cboIncrementUltraNumericEditor)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.ultraLabel1)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.lblMaxUltraMaskedEdit)
        Me.Controls.Add(Me.lblMinUltraMaskedEdit)
        Me.Controls.Add(Me.lblMaxUltraDateTimeEditor)
        Me.Controls.Add(Me.lblMinUltraDateTimeEditor)
        Me.Controls.Add(Me.lblMaxUltraCurrencyEditor)
        Me.Controls.Add(Me.lblMinUltraCurrencyEditor)
        Me.Controls.Add(Me.lblMaxUltraNumericEditor)
        Me.Controls.Add(Me.lblMinUltraNumericEditor)
        Me.Controls.Add(Me.ckUltraMaskedEdit)
        Me.Controls.Add(Me.ckUltraDateTimeEditor)
        Me.Controls.Add(Me.ckUltraCurrencyEditor)
        Me.Controls.Add(Me.ckUltraNumericEditor)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.ultraMaskedEdit1)
        Me.Controls.Add(Me.ultraDateTimeEditor1)
        Me.Controls.Add(Me.ultraNumericEditor1)
        Me.Controls.Add(Me.ultraCurrencyEditor1)
        Me.Name = "Form1"
        CType(Me.cboIncrementUltraMaskedEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboIncrementUltraDateTimeEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboIncrementUltraCurrencyEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboIncrementUltraNumericEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUltraMaskedEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUltraDateTimeEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUltraCurrencyEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUltraNumericEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDateTimeEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCurrencyEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents cboIncrementUltraMaskedEdit As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboIncrementUltraDateTimeEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboIncrementUltraCurrencyEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboIncrementUltraNumericEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents lblMaxUltraMaskedEdit As System.Windows.Forms.Label
    Private WithEvents lblMinUltraMaskedEdit As System.Windows.Forms.Label
    Private WithEvents lblMaxUltraDateTimeEditor As System.Windows.Forms.Label
    Private WithEvents lblMinUltraDateTimeEditor As System.Windows.Forms.Label
    Private WithEvents lblMaxUltraCurrencyEditor As System.Windows.Forms.Label
    Private WithEvents lblMinUltraCurrencyEditor As System.Windows.Forms.Label
    Private WithEvents lblMaxUltraNumericEditor As System.Windows.Forms.Label
    Private WithEvents lblMinUltraNumericEditor As System.Windows.Forms.Label
    Private WithEvents ckUltraMaskedEdit As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ckUltraDateTimeEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ckUltraCurrencyEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ckUltraNumericEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents ultraMaskedEdit1 As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Private WithEvents ultraDateTimeEditor1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Private WithEvents ultraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents ultraCurrencyEditor1 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
End Class
