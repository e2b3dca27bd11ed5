<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoCompleteMode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAutoCompleteMode))
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fruit", 0)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Quantity", 1)
        Me.labelSummary = New System.Windows.Forms.Label()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.radioModeSuggestAppend = New System.Windows.Forms.RadioButton()
        Me.radioModeSuggest = New System.Windows.Forms.RadioButton()
        Me.radioModeAppend = New System.Windows.Forms.RadioButton()
        Me.radioModeNone = New System.Windows.Forms.RadioButton()
        Me.radioModeDefault = New System.Windows.Forms.RadioButton()
        Me.ultraCombo1 = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ultraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.groupBox1.SuspendLayout()
        CType(Me.ultraCombo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labelSummary
        '
        resources.ApplyResources(Me.labelSummary, "labelSummary")
        Me.labelSummary.Name = "labelSummary"
        '
        'groupBox1
        '
        resources.ApplyResources(Me.groupBox1, "groupBox1")
        Me.groupBox1.Controls.Add(Me.radioModeSuggestAppend)
        Me.groupBox1.Controls.Add(Me.radioModeSuggest)
        Me.groupBox1.Controls.Add(Me.radioModeAppend)
        Me.groupBox1.Controls.Add(Me.radioModeNone)
        Me.groupBox1.Controls.Add(Me.radioModeDefault)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.TabStop = False
        '
        'radioModeSuggestAppend
        '
        resources.ApplyResources(Me.radioModeSuggestAppend, "radioModeSuggestAppend")
        Me.radioModeSuggestAppend.Name = "radioModeSuggestAppend"
        Me.radioModeSuggestAppend.UseVisualStyleBackColor = True
        '
        'radioModeSuggest
        '
        resources.ApplyResources(Me.radioModeSuggest, "radioModeSuggest")
        Me.radioModeSuggest.Name = "radioModeSuggest"
        Me.radioModeSuggest.UseVisualStyleBackColor = True
        '
        'radioModeAppend
        '
        resources.ApplyResources(Me.radioModeAppend, "radioModeAppend")
        Me.radioModeAppend.Name = "radioModeAppend"
        Me.radioModeAppend.UseVisualStyleBackColor = True
        '
        'radioModeNone
        '
        resources.ApplyResources(Me.radioModeNone, "radioModeNone")
        Me.radioModeNone.Name = "radioModeNone"
        Me.radioModeNone.UseVisualStyleBackColor = True
        '
        'radioModeDefault
        '
        resources.ApplyResources(Me.radioModeDefault, "radioModeDefault")
        Me.radioModeDefault.Name = "radioModeDefault"
        Me.radioModeDefault.UseVisualStyleBackColor = True
        '
        'ultraCombo1
        '
        resources.ApplyResources(Me.ultraCombo1, "ultraCombo1")
        Me.ultraCombo1.Name = "ultraCombo1"
        '
        'label1
        '
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'label2
        '
        resources.ApplyResources(Me.label2, "label2")
        Me.label2.Name = "label2"
        '
        'label3
        '
        resources.ApplyResources(Me.label3, "label3")
        Me.label3.Name = "label3"
        '
        'ultraGrid1
        '
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridColumn2.Width = 121
        UltraGridColumn1.DataType = GetType(UInteger)
        UltraGridColumn1.DefaultCellValue = CType(0, UInteger)
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn2, UltraGridColumn1})
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ultraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'ultraComboEditor1
        '
        resources.ApplyResources(Me.ultraComboEditor1, "ultraComboEditor1")
        Me.ultraComboEditor1.Name = "ultraComboEditor1"
        '
        'frmAutoCompleteMode
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ultraComboEditor1)
        Me.Controls.Add(Me.ultraGrid1)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.ultraCombo1)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.labelSummary)
        Me.Name = "frmAutoCompleteMode"
        Me.groupBox1.ResumeLayout(False)
        CType(Me.ultraCombo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents labelSummary As System.Windows.Forms.Label
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents radioModeSuggest As System.Windows.Forms.RadioButton
    Private WithEvents radioModeAppend As System.Windows.Forms.RadioButton
    Private WithEvents radioModeNone As System.Windows.Forms.RadioButton
    Private WithEvents radioModeDefault As System.Windows.Forms.RadioButton
    Private WithEvents radioModeSuggestAppend As System.Windows.Forms.RadioButton
    Private WithEvents ultraCombo1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents ultraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
