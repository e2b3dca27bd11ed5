<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControlPanel
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControlPanel))
		Me.pnlEditorControl = New System.Windows.Forms.Panel()
		Me.cboShowEditorButtons = New System.Windows.Forms.ComboBox()
		Me.lblShowEditorButtons = New System.Windows.Forms.Label()
		Me.chkUseEditor = New System.Windows.Forms.CheckBox()
		Me.propertyGrid1 = New System.Windows.Forms.PropertyGrid()
		Me.cboEditorControl = New System.Windows.Forms.ComboBox()
		Me.lblEditorControl = New System.Windows.Forms.Label()
		Me.pnlInterNodeSpacing = New System.Windows.Forms.Panel()
		Me.cmdResetNodeSpacingAfter = New System.Windows.Forms.Button()
		Me.cmdResetNodeSpacingBefore = New System.Windows.Forms.Button()
		Me.lblNodeSpacingAfter = New System.Windows.Forms.Label()
		Me.tbNodeSpacingAfter = New System.Windows.Forms.TrackBar()
		Me.lblNodeSpacingBefore = New System.Windows.Forms.Label()
		Me.tbNodeSpacingBefore = New System.Windows.Forms.TrackBar()
		Me.pnlMultiline = New System.Windows.Forms.Panel()
		Me.cmdResetMaxLabelHeight = New System.Windows.Forms.Button()
		Me.cmdResetMaxLabelWidth = New System.Windows.Forms.Button()
		Me.chkMultiline = New System.Windows.Forms.CheckBox()
		Me.lblMaxLabelHeight = New System.Windows.Forms.Label()
		Me.tbMaxLabelHeight = New System.Windows.Forms.TrackBar()
		Me.lblMaxLabelWidth = New System.Windows.Forms.Label()
		Me.tbMaxLabelWidth = New System.Windows.Forms.TrackBar()
		Me.pnlCutCopyPaste = New System.Windows.Forms.Panel()
		Me.cmdPasteNodes = New System.Windows.Forms.Button()
		Me.cmdCopySelectedNodes = New System.Windows.Forms.Button()
		Me.cmdCutSelectedNodes = New System.Windows.Forms.Button()
		Me.chkAllowPaste = New System.Windows.Forms.CheckBox()
		Me.chkAllowCopy = New System.Windows.Forms.CheckBox()
		Me.chkAllowCut = New System.Windows.Forms.CheckBox()
		Me.cmdClose = New System.Windows.Forms.Button()
		Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
		Me.pnlSaveLoadLayout = New System.Windows.Forms.Panel()
		Me.cmdLoad = New System.Windows.Forms.Button()
		Me.grpSerializationType = New System.Windows.Forms.GroupBox()
		Me.optXml = New System.Windows.Forms.RadioButton()
		Me.optBinary = New System.Windows.Forms.RadioButton()
		Me.cmdSave = New System.Windows.Forms.Button()
		Me.grpOverride = New System.Windows.Forms.GroupBox()
		Me.cboOverrides = New System.Windows.Forms.ComboBox()
		Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.pnlEditorControl.SuspendLayout()
		Me.pnlInterNodeSpacing.SuspendLayout()
		CType(Me.tbNodeSpacingAfter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbNodeSpacingBefore, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlMultiline.SuspendLayout()
		CType(Me.tbMaxLabelHeight, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbMaxLabelWidth, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlCutCopyPaste.SuspendLayout()
		Me.pnlSaveLoadLayout.SuspendLayout()
		Me.grpSerializationType.SuspendLayout()
		Me.grpOverride.SuspendLayout()
		Me.SuspendLayout()
		'
		'pnlEditorControl
		'
		Me.pnlEditorControl.Controls.Add(Me.cboShowEditorButtons)
		Me.pnlEditorControl.Controls.Add(Me.lblShowEditorButtons)
		Me.pnlEditorControl.Controls.Add(Me.chkUseEditor)
		Me.pnlEditorControl.Controls.Add(Me.propertyGrid1)
		Me.pnlEditorControl.Controls.Add(Me.cboEditorControl)
		Me.pnlEditorControl.Controls.Add(Me.lblEditorControl)
		resources.ApplyResources(Me.pnlEditorControl, "pnlEditorControl")
		Me.pnlEditorControl.Name = "pnlEditorControl"
		'
		'cboShowEditorButtons
		'
		Me.cboShowEditorButtons.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.cboShowEditorButtons, "cboShowEditorButtons")
		Me.cboShowEditorButtons.Name = "cboShowEditorButtons"
		'
		'lblShowEditorButtons
		'
		resources.ApplyResources(Me.lblShowEditorButtons, "lblShowEditorButtons")
		Me.lblShowEditorButtons.Name = "lblShowEditorButtons"
		'
		'chkUseEditor
		'
		resources.ApplyResources(Me.chkUseEditor, "chkUseEditor")
		Me.chkUseEditor.Name = "chkUseEditor"
		Me.chkUseEditor.ThreeState = True
		'
		'propertyGrid1
		'
		resources.ApplyResources(Me.propertyGrid1, "propertyGrid1")
		Me.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar
		Me.propertyGrid1.Name = "propertyGrid1"
		'
		'cboEditorControl
		'
		Me.cboEditorControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.cboEditorControl, "cboEditorControl")
		Me.cboEditorControl.Name = "cboEditorControl"
		'
		'lblEditorControl
		'
		resources.ApplyResources(Me.lblEditorControl, "lblEditorControl")
		Me.lblEditorControl.Name = "lblEditorControl"
		'
		'pnlInterNodeSpacing
		'
		Me.pnlInterNodeSpacing.Controls.Add(Me.cmdResetNodeSpacingAfter)
		Me.pnlInterNodeSpacing.Controls.Add(Me.cmdResetNodeSpacingBefore)
		Me.pnlInterNodeSpacing.Controls.Add(Me.lblNodeSpacingAfter)
		Me.pnlInterNodeSpacing.Controls.Add(Me.tbNodeSpacingAfter)
		Me.pnlInterNodeSpacing.Controls.Add(Me.lblNodeSpacingBefore)
		Me.pnlInterNodeSpacing.Controls.Add(Me.tbNodeSpacingBefore)
		resources.ApplyResources(Me.pnlInterNodeSpacing, "pnlInterNodeSpacing")
		Me.pnlInterNodeSpacing.Name = "pnlInterNodeSpacing"
		'
		'cmdResetNodeSpacingAfter
		'
		resources.ApplyResources(Me.cmdResetNodeSpacingAfter, "cmdResetNodeSpacingAfter")
		Me.cmdResetNodeSpacingAfter.Name = "cmdResetNodeSpacingAfter"
		'
		'cmdResetNodeSpacingBefore
		'
		resources.ApplyResources(Me.cmdResetNodeSpacingBefore, "cmdResetNodeSpacingBefore")
		Me.cmdResetNodeSpacingBefore.Name = "cmdResetNodeSpacingBefore"
		'
		'lblNodeSpacingAfter
		'
		resources.ApplyResources(Me.lblNodeSpacingAfter, "lblNodeSpacingAfter")
		Me.lblNodeSpacingAfter.Name = "lblNodeSpacingAfter"
		'
		'tbNodeSpacingAfter
		'
		resources.ApplyResources(Me.tbNodeSpacingAfter, "tbNodeSpacingAfter")
		Me.tbNodeSpacingAfter.Maximum = 300
		Me.tbNodeSpacingAfter.Name = "tbNodeSpacingAfter"
		Me.tbNodeSpacingAfter.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'lblNodeSpacingBefore
		'
		resources.ApplyResources(Me.lblNodeSpacingBefore, "lblNodeSpacingBefore")
		Me.lblNodeSpacingBefore.Name = "lblNodeSpacingBefore"
		'
		'tbNodeSpacingBefore
		'
		resources.ApplyResources(Me.tbNodeSpacingBefore, "tbNodeSpacingBefore")
		Me.tbNodeSpacingBefore.Maximum = 300
		Me.tbNodeSpacingBefore.Name = "tbNodeSpacingBefore"
		Me.tbNodeSpacingBefore.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'pnlMultiline
		'
		Me.pnlMultiline.Controls.Add(Me.cmdResetMaxLabelHeight)
		Me.pnlMultiline.Controls.Add(Me.cmdResetMaxLabelWidth)
		Me.pnlMultiline.Controls.Add(Me.chkMultiline)
		Me.pnlMultiline.Controls.Add(Me.lblMaxLabelHeight)
		Me.pnlMultiline.Controls.Add(Me.tbMaxLabelHeight)
		Me.pnlMultiline.Controls.Add(Me.lblMaxLabelWidth)
		Me.pnlMultiline.Controls.Add(Me.tbMaxLabelWidth)
		resources.ApplyResources(Me.pnlMultiline, "pnlMultiline")
		Me.pnlMultiline.Name = "pnlMultiline"
		'
		'cmdResetMaxLabelHeight
		'
		resources.ApplyResources(Me.cmdResetMaxLabelHeight, "cmdResetMaxLabelHeight")
		Me.cmdResetMaxLabelHeight.Name = "cmdResetMaxLabelHeight"
		'
		'cmdResetMaxLabelWidth
		'
		resources.ApplyResources(Me.cmdResetMaxLabelWidth, "cmdResetMaxLabelWidth")
		Me.cmdResetMaxLabelWidth.Name = "cmdResetMaxLabelWidth"
		'
		'chkMultiline
		'
		resources.ApplyResources(Me.chkMultiline, "chkMultiline")
		Me.chkMultiline.Name = "chkMultiline"
		Me.chkMultiline.ThreeState = True
		'
		'lblMaxLabelHeight
		'
		resources.ApplyResources(Me.lblMaxLabelHeight, "lblMaxLabelHeight")
		Me.lblMaxLabelHeight.Name = "lblMaxLabelHeight"
		'
		'tbMaxLabelHeight
		'
		resources.ApplyResources(Me.tbMaxLabelHeight, "tbMaxLabelHeight")
		Me.tbMaxLabelHeight.Maximum = 300
		Me.tbMaxLabelHeight.Name = "tbMaxLabelHeight"
		Me.tbMaxLabelHeight.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'lblMaxLabelWidth
		'
		resources.ApplyResources(Me.lblMaxLabelWidth, "lblMaxLabelWidth")
		Me.lblMaxLabelWidth.Name = "lblMaxLabelWidth"
		'
		'tbMaxLabelWidth
		'
		resources.ApplyResources(Me.tbMaxLabelWidth, "tbMaxLabelWidth")
		Me.tbMaxLabelWidth.Maximum = 300
		Me.tbMaxLabelWidth.Name = "tbMaxLabelWidth"
		Me.tbMaxLabelWidth.TickStyle = System.Windows.Forms.TickStyle.None
		'
		'pnlCutCopyPaste
		'
		Me.pnlCutCopyPaste.Controls.Add(Me.cmdPasteNodes)
		Me.pnlCutCopyPaste.Controls.Add(Me.cmdCopySelectedNodes)
		Me.pnlCutCopyPaste.Controls.Add(Me.cmdCutSelectedNodes)
		Me.pnlCutCopyPaste.Controls.Add(Me.chkAllowPaste)
		Me.pnlCutCopyPaste.Controls.Add(Me.chkAllowCopy)
		Me.pnlCutCopyPaste.Controls.Add(Me.chkAllowCut)
		resources.ApplyResources(Me.pnlCutCopyPaste, "pnlCutCopyPaste")
		Me.pnlCutCopyPaste.Name = "pnlCutCopyPaste"
		'
		'cmdPasteNodes
		'
		resources.ApplyResources(Me.cmdPasteNodes, "cmdPasteNodes")
		Me.cmdPasteNodes.Name = "cmdPasteNodes"
		'
		'cmdCopySelectedNodes
		'
		resources.ApplyResources(Me.cmdCopySelectedNodes, "cmdCopySelectedNodes")
		Me.cmdCopySelectedNodes.Name = "cmdCopySelectedNodes"
		'
		'cmdCutSelectedNodes
		'
		resources.ApplyResources(Me.cmdCutSelectedNodes, "cmdCutSelectedNodes")
		Me.cmdCutSelectedNodes.Name = "cmdCutSelectedNodes"
		'
		'chkAllowPaste
		'
		resources.ApplyResources(Me.chkAllowPaste, "chkAllowPaste")
		Me.chkAllowPaste.Name = "chkAllowPaste"
		Me.chkAllowPaste.ThreeState = True
		'
		'chkAllowCopy
		'
		resources.ApplyResources(Me.chkAllowCopy, "chkAllowCopy")
		Me.chkAllowCopy.Name = "chkAllowCopy"
		Me.chkAllowCopy.ThreeState = True
		'
		'chkAllowCut
		'
		resources.ApplyResources(Me.chkAllowCut, "chkAllowCut")
		Me.chkAllowCut.Name = "chkAllowCut"
		Me.chkAllowCut.ThreeState = True
		'
		'cmdClose
		'
		resources.ApplyResources(Me.cmdClose, "cmdClose")
		Me.cmdClose.Name = "cmdClose"
		'
		'saveFileDialog1
		'
		Me.saveFileDialog1.FileName = "doc1"
		'
		'pnlSaveLoadLayout
		'
		Me.pnlSaveLoadLayout.Controls.Add(Me.cmdLoad)
		Me.pnlSaveLoadLayout.Controls.Add(Me.grpSerializationType)
		Me.pnlSaveLoadLayout.Controls.Add(Me.cmdSave)
		resources.ApplyResources(Me.pnlSaveLoadLayout, "pnlSaveLoadLayout")
		Me.pnlSaveLoadLayout.Name = "pnlSaveLoadLayout"
		'
		'cmdLoad
		'
		resources.ApplyResources(Me.cmdLoad, "cmdLoad")
		Me.cmdLoad.Name = "cmdLoad"
		'
		'grpSerializationType
		'
		Me.grpSerializationType.Controls.Add(Me.optXml)
		Me.grpSerializationType.Controls.Add(Me.optBinary)
		resources.ApplyResources(Me.grpSerializationType, "grpSerializationType")
		Me.grpSerializationType.Name = "grpSerializationType"
		Me.grpSerializationType.TabStop = False
		'
		'optXml
		'
		resources.ApplyResources(Me.optXml, "optXml")
		Me.optXml.Name = "optXml"
		'
		'optBinary
		'
		resources.ApplyResources(Me.optBinary, "optBinary")
		Me.optBinary.Name = "optBinary"
		'
		'cmdSave
		'
		resources.ApplyResources(Me.cmdSave, "cmdSave")
		Me.cmdSave.Name = "cmdSave"
		'
		'grpOverride
		'
		Me.grpOverride.Controls.Add(Me.cboOverrides)
		resources.ApplyResources(Me.grpOverride, "grpOverride")
		Me.grpOverride.Name = "grpOverride"
		Me.grpOverride.TabStop = False
		'
		'cboOverrides
		'
		resources.ApplyResources(Me.cboOverrides, "cboOverrides")
		Me.cboOverrides.Name = "cboOverrides"
		'
		'frmControlPanel
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.pnlMultiline)
		Me.Controls.Add(Me.pnlCutCopyPaste)
		Me.Controls.Add(Me.cmdClose)
		Me.Controls.Add(Me.pnlSaveLoadLayout)
		Me.Controls.Add(Me.grpOverride)
		Me.Controls.Add(Me.pnlEditorControl)
		Me.Controls.Add(Me.pnlInterNodeSpacing)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Name = "frmControlPanel"
		Me.pnlEditorControl.ResumeLayout(False)
		Me.pnlEditorControl.PerformLayout()
		Me.pnlInterNodeSpacing.ResumeLayout(False)
		Me.pnlInterNodeSpacing.PerformLayout()
		CType(Me.tbNodeSpacingAfter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbNodeSpacingBefore, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlMultiline.ResumeLayout(False)
		Me.pnlMultiline.PerformLayout()
		CType(Me.tbMaxLabelHeight, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbMaxLabelWidth, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlCutCopyPaste.ResumeLayout(False)
		Me.pnlSaveLoadLayout.ResumeLayout(False)
		Me.grpSerializationType.ResumeLayout(False)
		Me.grpOverride.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents pnlEditorControl As System.Windows.Forms.Panel
	Friend WithEvents cboShowEditorButtons As System.Windows.Forms.ComboBox
	Friend WithEvents lblShowEditorButtons As System.Windows.Forms.Label
	Friend WithEvents chkUseEditor As System.Windows.Forms.CheckBox
	Friend WithEvents propertyGrid1 As System.Windows.Forms.PropertyGrid
	Friend WithEvents cboEditorControl As System.Windows.Forms.ComboBox
	Friend WithEvents lblEditorControl As System.Windows.Forms.Label
	Friend WithEvents pnlInterNodeSpacing As System.Windows.Forms.Panel
	Friend WithEvents cmdResetNodeSpacingAfter As System.Windows.Forms.Button
	Friend WithEvents cmdResetNodeSpacingBefore As System.Windows.Forms.Button
	Friend WithEvents lblNodeSpacingAfter As System.Windows.Forms.Label
	Friend WithEvents tbNodeSpacingAfter As System.Windows.Forms.TrackBar
	Friend WithEvents lblNodeSpacingBefore As System.Windows.Forms.Label
	Friend WithEvents tbNodeSpacingBefore As System.Windows.Forms.TrackBar
	Friend WithEvents pnlMultiline As System.Windows.Forms.Panel
	Friend WithEvents cmdResetMaxLabelHeight As System.Windows.Forms.Button
	Friend WithEvents cmdResetMaxLabelWidth As System.Windows.Forms.Button
	Friend WithEvents chkMultiline As System.Windows.Forms.CheckBox
	Friend WithEvents lblMaxLabelHeight As System.Windows.Forms.Label
	Friend WithEvents tbMaxLabelHeight As System.Windows.Forms.TrackBar
	Friend WithEvents lblMaxLabelWidth As System.Windows.Forms.Label
	Friend WithEvents tbMaxLabelWidth As System.Windows.Forms.TrackBar
	Friend WithEvents pnlCutCopyPaste As System.Windows.Forms.Panel
	Friend WithEvents cmdPasteNodes As System.Windows.Forms.Button
	Friend WithEvents cmdCopySelectedNodes As System.Windows.Forms.Button
	Friend WithEvents cmdCutSelectedNodes As System.Windows.Forms.Button
	Friend WithEvents chkAllowPaste As System.Windows.Forms.CheckBox
	Friend WithEvents chkAllowCopy As System.Windows.Forms.CheckBox
	Friend WithEvents chkAllowCut As System.Windows.Forms.CheckBox
	Friend WithEvents cmdClose As System.Windows.Forms.Button
	Friend WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
	Friend WithEvents pnlSaveLoadLayout As System.Windows.Forms.Panel
	Friend WithEvents cmdLoad As System.Windows.Forms.Button
	Friend WithEvents grpSerializationType As System.Windows.Forms.GroupBox
	Friend WithEvents optXml As System.Windows.Forms.RadioButton
       Friend WithEvents optBinary As System.Windows.Forms.RadioButton
       Friend WithEvents cmdSave As System.Windows.Forms.Button
       Friend WithEvents grpOverride As System.Windows.Forms.GroupBox
       Friend WithEvents cboOverrides As System.Windows.Forms.ComboBox
	Friend WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
   End Class
