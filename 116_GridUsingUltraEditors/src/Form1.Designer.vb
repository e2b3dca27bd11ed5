Partial Public Class Form1

	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
	Private ultraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
	Private ultraCalculatorDropDown1 As Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown
	Private groupBox1 As System.Windows.Forms.GroupBox
	Private label2 As System.Windows.Forms.Label
	Private label1 As System.Windows.Forms.Label
	Private label3 As System.Windows.Forms.Label
	Private meatAvailableBudget As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
	Private produceAvailableBudget As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
	Private dairyAvailableBudget As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
	Private miscFoodAvailableBudget As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
	Private nonFoodAvailableBudget As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
	Private nonFoodTotalBudget As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
	Private dairyTotalBudget As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
	Private miscFoodTotalBudget As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
	Private produceTotalBudget As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
	Private meatTotalBudget As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
	Friend WithEvents chkSupportThemes As System.Windows.Forms.CheckBox
	Friend WithEvents lblDisplayStyle As System.Windows.Forms.Label
	Friend WithEvents cboDisplayStyle As System.Windows.Forms.ComboBox


	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.ultraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet
		Me.ultraCalculatorDropDown1 = New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown
		Me.groupBox1 = New System.Windows.Forms.GroupBox
		Me.label3 = New System.Windows.Forms.Label
		Me.label1 = New System.Windows.Forms.Label
		Me.nonFoodTotalBudget = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
		Me.dairyTotalBudget = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
		Me.miscFoodTotalBudget = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
		Me.label2 = New System.Windows.Forms.Label
		Me.meatTotalBudget = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
		Me.produceTotalBudget = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
		Me.nonFoodAvailableBudget = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
		Me.dairyAvailableBudget = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
		Me.miscFoodAvailableBudget = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
		Me.meatAvailableBudget = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
		Me.produceAvailableBudget = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
		Me.chkSupportThemes = New System.Windows.Forms.CheckBox
		Me.lblDisplayStyle = New System.Windows.Forms.Label
		Me.cboDisplayStyle = New System.Windows.Forms.ComboBox
		CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraCalculatorDropDown1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.groupBox1.SuspendLayout()
		CType(Me.nonFoodTotalBudget, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dairyTotalBudget, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.miscFoodTotalBudget, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.meatTotalBudget, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.produceTotalBudget, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nonFoodAvailableBudget, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dairyAvailableBudget, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.miscFoodAvailableBudget, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.meatAvailableBudget, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.produceAvailableBudget, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ultraGrid1
		'
		resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
		Me.ultraGrid1.Name = "ultraGrid1"
		'
		'ultraOptionSet1
		'
		Me.ultraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		ValueListItem1.DataValue = "Default Item"
		resources.ApplyResources(ValueListItem1, "ValueListItem1")
		ValueListItem1.ForceApplyResources = ""
		Me.ultraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1})
		resources.ApplyResources(Me.ultraOptionSet1, "ultraOptionSet1")
		Me.ultraOptionSet1.Name = "ultraOptionSet1"
		'
		'ultraCalculatorDropDown1
		'
		resources.ApplyResources(Me.ultraCalculatorDropDown1, "ultraCalculatorDropDown1")
		Me.ultraCalculatorDropDown1.Name = "ultraCalculatorDropDown1"
		'
		'groupBox1
		'
		Me.groupBox1.Controls.Add(Me.label3)
		Me.groupBox1.Controls.Add(Me.label1)
		Me.groupBox1.Controls.Add(Me.nonFoodTotalBudget)
		Me.groupBox1.Controls.Add(Me.dairyTotalBudget)
		Me.groupBox1.Controls.Add(Me.miscFoodTotalBudget)
		Me.groupBox1.Controls.Add(Me.label2)
		Me.groupBox1.Controls.Add(Me.meatTotalBudget)
		Me.groupBox1.Controls.Add(Me.produceTotalBudget)
		Me.groupBox1.Controls.Add(Me.nonFoodAvailableBudget)
		Me.groupBox1.Controls.Add(Me.dairyAvailableBudget)
		Me.groupBox1.Controls.Add(Me.miscFoodAvailableBudget)
		Me.groupBox1.Controls.Add(Me.meatAvailableBudget)
		Me.groupBox1.Controls.Add(Me.produceAvailableBudget)
		resources.ApplyResources(Me.groupBox1, "groupBox1")
		Me.groupBox1.Name = "groupBox1"
		Me.groupBox1.TabStop = False
		'
		'label3
		'
		resources.ApplyResources(Me.label3, "label3")
		Me.label3.Name = "label3"
		'
		'label1
		'
		resources.ApplyResources(Me.label1, "label1")
		Me.label1.Name = "label1"
		'
		'nonFoodTotalBudget
		'
		resources.ApplyResources(Me.nonFoodTotalBudget, "nonFoodTotalBudget")
		Me.nonFoodTotalBudget.MaskInput = "$-nnnn.nn"
		Me.nonFoodTotalBudget.Name = "nonFoodTotalBudget"
		Me.nonFoodTotalBudget.Value = New Decimal(New Integer() {50, 0, 0, 0})
		'
		'dairyTotalBudget
		'
		resources.ApplyResources(Me.dairyTotalBudget, "dairyTotalBudget")
		Me.dairyTotalBudget.MaskInput = "$-nnnn.nn"
		Me.dairyTotalBudget.Name = "dairyTotalBudget"
		Me.dairyTotalBudget.Value = New Decimal(New Integer() {60, 0, 0, 0})
		'
		'miscFoodTotalBudget
		'
		resources.ApplyResources(Me.miscFoodTotalBudget, "miscFoodTotalBudget")
		Me.miscFoodTotalBudget.MaskInput = "$-nnnn.nn"
		Me.miscFoodTotalBudget.Name = "miscFoodTotalBudget"
		Me.miscFoodTotalBudget.Value = New Decimal(New Integer() {220, 0, 0, 0})
		'
		'label2
		'
		resources.ApplyResources(Me.label2, "label2")
		Me.label2.Name = "label2"
		'
		'meatTotalBudget
		'
		resources.ApplyResources(Me.meatTotalBudget, "meatTotalBudget")
		Me.meatTotalBudget.MaskInput = "$-nnnn.nn"
		Me.meatTotalBudget.Name = "meatTotalBudget"
		Me.meatTotalBudget.Value = New Decimal(New Integer() {200, 0, 0, 0})
		'
		'produceTotalBudget
		'
		resources.ApplyResources(Me.produceTotalBudget, "produceTotalBudget")
		Me.produceTotalBudget.MaskInput = "$-nnnn.nn"
		Me.produceTotalBudget.Name = "produceTotalBudget"
		Me.produceTotalBudget.Value = New Decimal(New Integer() {40, 0, 0, 0})
		'
		'nonFoodAvailableBudget
		'
		resources.ApplyResources(Me.nonFoodAvailableBudget, "nonFoodAvailableBudget")
		Me.nonFoodAvailableBudget.MaskInput = "$-nnnn.nn"
		Me.nonFoodAvailableBudget.Name = "nonFoodAvailableBudget"
		'
		'dairyAvailableBudget
		'
		resources.ApplyResources(Me.dairyAvailableBudget, "dairyAvailableBudget")
		Me.dairyAvailableBudget.MaskInput = "$-nnnn.nn"
		Me.dairyAvailableBudget.Name = "dairyAvailableBudget"
		'
		'miscFoodAvailableBudget
		'
		resources.ApplyResources(Me.miscFoodAvailableBudget, "miscFoodAvailableBudget")
		Me.miscFoodAvailableBudget.MaskInput = "$-nnnn.nn"
		Me.miscFoodAvailableBudget.Name = "miscFoodAvailableBudget"
		'
		'meatAvailableBudget
		'
		resources.ApplyResources(Me.meatAvailableBudget, "meatAvailableBudget")
		Me.meatAvailableBudget.MaskInput = "$-nnnn.nn"
		Me.meatAvailableBudget.Name = "meatAvailableBudget"
		'
		'produceAvailableBudget
		'
		resources.ApplyResources(Me.produceAvailableBudget, "produceAvailableBudget")
		Me.produceAvailableBudget.MaskInput = "$-nnnn.nn"
		Me.produceAvailableBudget.Name = "produceAvailableBudget"
		'
		'chkSupportThemes
		'
		resources.ApplyResources(Me.chkSupportThemes, "chkSupportThemes")
		Me.chkSupportThemes.Name = "chkSupportThemes"
		'
		'lblDisplayStyle
		'
		resources.ApplyResources(Me.lblDisplayStyle, "lblDisplayStyle")
		Me.lblDisplayStyle.Name = "lblDisplayStyle"
		'
		'cboDisplayStyle
		'
		resources.ApplyResources(Me.cboDisplayStyle, "cboDisplayStyle")
		Me.cboDisplayStyle.Name = "cboDisplayStyle"
		'
		'Form1
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.chkSupportThemes)
		Me.Controls.Add(Me.lblDisplayStyle)
		Me.Controls.Add(Me.cboDisplayStyle)
		Me.Controls.Add(Me.groupBox1)
		Me.Controls.Add(Me.ultraCalculatorDropDown1)
		Me.Controls.Add(Me.ultraOptionSet1)
		Me.Controls.Add(Me.ultraGrid1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Name = "Form1"
		CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraCalculatorDropDown1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.groupBox1.ResumeLayout(False)
		Me.groupBox1.PerformLayout()
		CType(Me.nonFoodTotalBudget, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dairyTotalBudget, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.miscFoodTotalBudget, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.meatTotalBudget, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.produceTotalBudget, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nonFoodAvailableBudget, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dairyAvailableBudget, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.miscFoodAvailableBudget, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.meatAvailableBudget, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.produceAvailableBudget, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

End Class
