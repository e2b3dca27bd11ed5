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
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Me.ugData = New Infragistics.Win.UltraWinGrid.UltraGrid()
		Me.panel1 = New System.Windows.Forms.Panel()
		Me.chkIgnoreActiveCell = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.chkIterativeCalculation = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.ultraFormattedLinkLabel1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel()
		Me.lblCellReferenceMode = New Infragistics.Win.Misc.UltraLabel()
		Me.cmbCellReferenceMode = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
		Me.txtResult = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
		Me.cmbWorkbookFormat = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
		Me.btnApplyFormula = New Infragistics.Win.Misc.UltraButton()
		Me.lblFormat = New Infragistics.Win.Misc.UltraLabel()
		Me.cmbFormula = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
		Me.lblResult = New Infragistics.Win.Misc.UltraLabel()
		Me.lblFormula = New Infragistics.Win.Misc.UltraLabel()
		Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
		Me.ultraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
		CType(Me.ugData, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panel1.SuspendLayout()
		CType(Me.chkIgnoreActiveCell, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkIterativeCalculation, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbCellReferenceMode, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtResult, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbWorkbookFormat, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbFormula, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.errorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		' 
		' ugData
		' 
		resources.ApplyResources(Me.ugData, "ugData")
		Appearance1.BackColor = System.Drawing.SystemColors.Window
		Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
		resources.ApplyResources(Appearance1, "Appearance1")
		Me.ugData.DisplayLayout.Appearance = Appearance1
		Me.ugData.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
		Me.ugData.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.ugData.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
		Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance2.BorderColor = System.Drawing.SystemColors.Window
		resources.ApplyResources(Appearance2, "Appearance2")
		Me.ugData.DisplayLayout.GroupByBox.Appearance = Appearance2
		Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
		resources.ApplyResources(Appearance3, "Appearance3")
		Me.ugData.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
		Me.ugData.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance4.BackColor2 = System.Drawing.SystemColors.Control
		Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
		resources.ApplyResources(Appearance4, "Appearance4")
		Me.ugData.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
		Me.ugData.DisplayLayout.MaxColScrollRegions = 1
		Me.ugData.DisplayLayout.MaxRowScrollRegions = 1
		Me.ugData.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.ugData.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance5.BackColor = System.Drawing.SystemColors.Window
		resources.ApplyResources(Appearance5, "Appearance5")
		Me.ugData.DisplayLayout.Override.CardAreaAppearance = Appearance5
		Appearance6.BorderColor = System.Drawing.Color.Silver
		resources.ApplyResources(Appearance6, "Appearance6")
		Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.ugData.DisplayLayout.Override.CellAppearance = Appearance6
		Me.ugData.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.ugData.DisplayLayout.Override.CellPadding = 0
		Appearance7.BackColor = System.Drawing.SystemColors.Control
		Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance7.BorderColor = System.Drawing.SystemColors.Window
		resources.ApplyResources(Appearance7, "Appearance7")
		Me.ugData.DisplayLayout.Override.GroupByRowAppearance = Appearance7
		resources.ApplyResources(Appearance8, "Appearance8")
		Me.ugData.DisplayLayout.Override.HeaderAppearance = Appearance8
		Me.ugData.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.ugData.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance9.BackColor = System.Drawing.SystemColors.Window
		Appearance9.BorderColor = System.Drawing.Color.Silver
		resources.ApplyResources(Appearance9, "Appearance9")
		Me.ugData.DisplayLayout.Override.RowAppearance = Appearance9
		resources.ApplyResources(Appearance10, "Appearance10")
		Me.ugData.DisplayLayout.Override.RowSelectorHeaderAppearance = Appearance10
		Me.ugData.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ExtendFirstColumn
		Me.ugData.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
		Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
		resources.ApplyResources(Appearance11, "Appearance11")
		Me.ugData.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
		Me.ugData.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.ugData.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.errorProvider1.SetError(Me.ugData, resources.GetString("ugData.Error"))
		Me.errorProvider1.SetIconAlignment(Me.ugData, CType(resources.GetObject("ugData.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.ugData, CInt((resources.GetObject("ugData.IconPadding"))))
		Me.ugData.Name = "ugData"
		' 
		' panel1
		' 
		resources.ApplyResources(Me.panel1, "panel1")
		Me.panel1.Controls.Add(Me.chkIgnoreActiveCell)
		Me.panel1.Controls.Add(Me.chkIterativeCalculation)
		Me.panel1.Controls.Add(Me.ultraFormattedLinkLabel1)
		Me.panel1.Controls.Add(Me.lblCellReferenceMode)
		Me.panel1.Controls.Add(Me.cmbCellReferenceMode)
		Me.panel1.Controls.Add(Me.txtResult)
		Me.panel1.Controls.Add(Me.cmbWorkbookFormat)
		Me.panel1.Controls.Add(Me.btnApplyFormula)
		Me.panel1.Controls.Add(Me.lblFormat)
		Me.panel1.Controls.Add(Me.cmbFormula)
		Me.panel1.Controls.Add(Me.lblResult)
		Me.panel1.Controls.Add(Me.lblFormula)
		Me.errorProvider1.SetError(Me.panel1, resources.GetString("panel1.Error"))
		Me.errorProvider1.SetIconAlignment(Me.panel1, CType(resources.GetObject("panel1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.panel1, CInt((resources.GetObject("panel1.IconPadding"))))
		Me.panel1.Name = "panel1"
		' 
		' chkIgnoreActiveCell
		' 
		resources.ApplyResources(Me.chkIgnoreActiveCell, "chkIgnoreActiveCell")
		Me.errorProvider1.SetError(Me.chkIgnoreActiveCell, resources.GetString("chkIgnoreActiveCell.Error"))
		Me.errorProvider1.SetIconAlignment(Me.chkIgnoreActiveCell, CType(resources.GetObject("chkIgnoreActiveCell.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.chkIgnoreActiveCell, CInt((resources.GetObject("chkIgnoreActiveCell.IconPadding"))))
		Me.chkIgnoreActiveCell.Name = "chkIgnoreActiveCell"
		' 
		' chkIterativeCalculation
		' 
		resources.ApplyResources(Me.chkIterativeCalculation, "chkIterativeCalculation")
		Me.errorProvider1.SetError(Me.chkIterativeCalculation, resources.GetString("chkIterativeCalculation.Error"))
		Me.errorProvider1.SetIconAlignment(Me.chkIterativeCalculation, CType(resources.GetObject("chkIterativeCalculation.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.chkIterativeCalculation, CInt((resources.GetObject("chkIterativeCalculation.IconPadding"))))
		Me.chkIterativeCalculation.Name = "chkIterativeCalculation"
		' 
		' ultraFormattedLinkLabel1
		' 
		resources.ApplyResources(Me.ultraFormattedLinkLabel1, "ultraFormattedLinkLabel1")
		Appearance12.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
		Appearance12.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString")
		Appearance12.FontData.Name = resources.GetString("resource.Name")
		Appearance12.FontData.SizeInPoints = CSng((resources.GetObject("resource.SizeInPoints")))
		Appearance12.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString")
		Appearance12.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString")
		resources.ApplyResources(Appearance12, "Appearance12")
		Me.ultraFormattedLinkLabel1.Appearance = Appearance12
		Me.errorProvider1.SetError(Me.ultraFormattedLinkLabel1, resources.GetString("ultraFormattedLinkLabel1.Error"))
		Me.errorProvider1.SetIconAlignment(Me.ultraFormattedLinkLabel1, CType(resources.GetObject("ultraFormattedLinkLabel1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.ultraFormattedLinkLabel1, CInt((resources.GetObject("ultraFormattedLinkLabel1.IconPadding"))))
		Me.ultraFormattedLinkLabel1.Name = "ultraFormattedLinkLabel1"
		Me.ultraFormattedLinkLabel1.TabStop = True
		' 
		' lblCellReferenceMode
		' 
		resources.ApplyResources(Me.lblCellReferenceMode, "lblCellReferenceMode")
		Appearance13.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
		Appearance13.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString1")
		Appearance13.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString1")
		Appearance13.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString1")
		resources.ApplyResources(Appearance13, "Appearance13")
		Me.lblCellReferenceMode.Appearance = Appearance13
		Me.errorProvider1.SetError(Me.lblCellReferenceMode, resources.GetString("lblCellReferenceMode.Error"))
		Me.errorProvider1.SetIconAlignment(Me.lblCellReferenceMode, CType(resources.GetObject("lblCellReferenceMode.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.lblCellReferenceMode, CInt((resources.GetObject("lblCellReferenceMode.IconPadding"))))
		Me.lblCellReferenceMode.Name = "lblCellReferenceMode"
		' 
		' cmbCellReferenceMode
		' 
		resources.ApplyResources(Me.cmbCellReferenceMode, "cmbCellReferenceMode")
		Me.cmbCellReferenceMode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		Me.errorProvider1.SetError(Me.cmbCellReferenceMode, resources.GetString("cmbCellReferenceMode.Error"))
		Me.errorProvider1.SetIconAlignment(Me.cmbCellReferenceMode, CType(resources.GetObject("cmbCellReferenceMode.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.cmbCellReferenceMode, CInt((resources.GetObject("cmbCellReferenceMode.IconPadding"))))
		Me.cmbCellReferenceMode.Name = "cmbCellReferenceMode"
		' 
		' txtResult
		' 
		resources.ApplyResources(Me.txtResult, "txtResult")
		Me.errorProvider1.SetError(Me.txtResult, resources.GetString("txtResult.Error"))
		Me.errorProvider1.SetIconAlignment(Me.txtResult, CType(resources.GetObject("txtResult.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.txtResult, CInt((resources.GetObject("txtResult.IconPadding"))))
		Me.txtResult.Name = "txtResult"
		Me.txtResult.ReadOnly = True
		' 
		' cmbWorkbookFormat
		' 
		resources.ApplyResources(Me.cmbWorkbookFormat, "cmbWorkbookFormat")
		Me.cmbWorkbookFormat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		Me.errorProvider1.SetError(Me.cmbWorkbookFormat, resources.GetString("cmbWorkbookFormat.Error"))
		Me.errorProvider1.SetIconAlignment(Me.cmbWorkbookFormat, CType(resources.GetObject("cmbWorkbookFormat.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.cmbWorkbookFormat, CInt((resources.GetObject("cmbWorkbookFormat.IconPadding"))))
		Me.cmbWorkbookFormat.Name = "cmbWorkbookFormat"
		' 
		' btnApplyFormula
		' 
		resources.ApplyResources(Me.btnApplyFormula, "btnApplyFormula")
		Me.errorProvider1.SetError(Me.btnApplyFormula, resources.GetString("btnApplyFormula.Error"))
		Me.errorProvider1.SetIconAlignment(Me.btnApplyFormula, CType(resources.GetObject("btnApplyFormula.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.btnApplyFormula, CInt((resources.GetObject("btnApplyFormula.IconPadding"))))
		Me.btnApplyFormula.Name = "btnApplyFormula"
		' 
		' lblFormat
		' 
		resources.ApplyResources(Me.lblFormat, "lblFormat")
		Appearance14.FontData.BoldAsString = resources.GetString("resource.BoldAsString2")
		Appearance14.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString2")
		Appearance14.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString2")
		Appearance14.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString2")
		resources.ApplyResources(Appearance14, "Appearance14")
		Me.lblFormat.Appearance = Appearance14
		Me.errorProvider1.SetError(Me.lblFormat, resources.GetString("lblFormat.Error"))
		Me.errorProvider1.SetIconAlignment(Me.lblFormat, CType(resources.GetObject("lblFormat.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.lblFormat, CInt((resources.GetObject("lblFormat.IconPadding"))))
		Me.lblFormat.Name = "lblFormat"
		' 
		' cmbFormula
		' 
		resources.ApplyResources(Me.cmbFormula, "cmbFormula")
		Me.errorProvider1.SetError(Me.cmbFormula, resources.GetString("cmbFormula.Error"))
		Me.errorProvider1.SetIconAlignment(Me.cmbFormula, CType(resources.GetObject("cmbFormula.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.cmbFormula, CInt((resources.GetObject("cmbFormula.IconPadding"))))
		ValueListItem1.DataValue = "=SUM(A1, B2, C3, D4)"
		ValueListItem2.DataValue = "=AVERAGE(A1, A2, A3, A4, A5)"
		ValueListItem3.DataValue = "=MEDIAN(A3, B3, C3, D3, E3)"
		Me.cmbFormula.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
		Me.cmbFormula.Name = "cmbFormula"
		' 
		' lblResult
		' 
		resources.ApplyResources(Me.lblResult, "lblResult")
		Appearance15.FontData.BoldAsString = resources.GetString("resource.BoldAsString3")
		Appearance15.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString3")
		Appearance15.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString3")
		Appearance15.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString3")
		resources.ApplyResources(Appearance15, "Appearance15")
		Me.lblResult.Appearance = Appearance15
		Me.errorProvider1.SetError(Me.lblResult, resources.GetString("lblResult.Error"))
		Me.errorProvider1.SetIconAlignment(Me.lblResult, CType(resources.GetObject("lblResult.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.lblResult, CInt((resources.GetObject("lblResult.IconPadding"))))
		Me.lblResult.Name = "lblResult"
		' 
		' lblFormula
		' 
		resources.ApplyResources(Me.lblFormula, "lblFormula")
		Appearance16.FontData.BoldAsString = resources.GetString("resource.BoldAsString4")
		Appearance16.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString4")
		Appearance16.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString4")
		Appearance16.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString4")
		resources.ApplyResources(Appearance16, "Appearance16")
		Me.lblFormula.Appearance = Appearance16
		Me.errorProvider1.SetError(Me.lblFormula, resources.GetString("lblFormula.Error"))
		Me.errorProvider1.SetIconAlignment(Me.lblFormula, CType(resources.GetObject("lblFormula.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
		Me.errorProvider1.SetIconPadding(Me.lblFormula, CInt((resources.GetObject("lblFormula.IconPadding"))))
		Me.lblFormula.Name = "lblFormula"
		' 
		' errorProvider1
		' 
		Me.errorProvider1.ContainerControl = Me
		resources.ApplyResources(Me.errorProvider1, "errorProvider1")
		' 
		' Form1
		' 
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.Controls.Add(Me.ugData)
		Me.Controls.Add(Me.panel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.Name = "Form1"
		CType(Me.ugData, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panel1.ResumeLayout(False)
		Me.panel1.PerformLayout()
		CType(Me.chkIgnoreActiveCell, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkIterativeCalculation, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbCellReferenceMode, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtResult, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbWorkbookFormat, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbFormula, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.errorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub

	Private WithEvents panel1 As System.Windows.Forms.Panel
	Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
	Private WithEvents ultraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
	Private WithEvents ugData As Infragistics.Win.UltraWinGrid.UltraGrid
	Private WithEvents chkIgnoreActiveCell As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Private WithEvents chkIterativeCalculation As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Private WithEvents ultraFormattedLinkLabel1 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
	Private WithEvents lblCellReferenceMode As Infragistics.Win.Misc.UltraLabel
	Private WithEvents cmbCellReferenceMode As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Private WithEvents txtResult As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Private WithEvents cmbWorkbookFormat As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Private WithEvents btnApplyFormula As Infragistics.Win.Misc.UltraButton
	Private WithEvents lblFormat As Infragistics.Win.Misc.UltraLabel
	Private WithEvents cmbFormula As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Private WithEvents lblResult As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblFormula As Infragistics.Win.Misc.UltraLabel
End Class
