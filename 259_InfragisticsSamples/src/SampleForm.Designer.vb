Partial Public Class SampleForm
	Inherits System.Windows.Forms.Form

	Private ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
	Private _CardView_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Private _CardView_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Private _CardView_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Private _CardView_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Private MainPanel As Infragistics.Win.Misc.UltraPanel
	Private SplitterTop As Infragistics.Win.Misc.UltraSplitter
	Private PanelTop As Infragistics.Win.Misc.UltraPanel
	Private SplitterRight As Infragistics.Win.Misc.UltraSplitter
	Private PanelRight As Infragistics.Win.Misc.UltraPanel
	Private PanelCenter As Infragistics.Win.Misc.UltraPanel
	Private lblFontNameEditor As Infragistics.Win.Misc.UltraLabel
	Private lblTimeZoneEditor As Infragistics.Win.Misc.UltraLabel
	Private lblTimeSpanEditor As Infragistics.Win.Misc.UltraLabel
	Private lblDateTimeEditor As Infragistics.Win.Misc.UltraLabel
	Private ultraTimeZoneEditor As Infragistics.Win.UltraWinEditors.UltraTimeZoneEditor
	Private ultraTimeSpanEditor As Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor
	Private ultraDateTimeEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
	Private ultraFontNameEditor As Infragistics.Win.UltraWinEditors.UltraFontNameEditor
	Private lblCheckEditor As Infragistics.Win.Misc.UltraLabel
	Private lblOptionSet As Infragistics.Win.Misc.UltraLabel
	Private lblCalcDropDown As Infragistics.Win.Misc.UltraLabel
	Private ultraOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
	Private ultraCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Private ultraCalculatorDropDown As Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown
	Private ultraColorPicker As Infragistics.Win.UltraWinEditors.UltraColorPicker
	Private lblColorPicker As Infragistics.Win.Misc.UltraLabel
	Private chkAddButtonRightLeft As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Private chkAddSpinButton As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Private ultraTouchProvider1 As Infragistics.Win.Touch.UltraTouchProvider
	Private tabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
	Private ultraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
	Private ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Private ultraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Private btnEasyTouch As Infragistics.Win.Misc.UltraButton
	Private ultraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Private ultraCombo As Infragistics.Win.UltraWinGrid.UltraCombo
	Private ultraCurrencyEditor As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
	Private ultraMaskedEdit As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
	Private ultraNumericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Private ultraTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Private lblCurrencyEditor As Infragistics.Win.Misc.UltraLabel
	Private lblMaskedEditor As Infragistics.Win.Misc.UltraLabel
	Private lblNumericEditor As Infragistics.Win.Misc.UltraLabel
	Private lblTextEditor As Infragistics.Win.Misc.UltraLabel
	Private lblComboEditor As Infragistics.Win.Misc.UltraLabel
	Private lblCombo As Infragistics.Win.Misc.UltraLabel
	Private sampleInfo As Infragistics.Extension.SampleInfoControl

	''' <summary> 
	''' Clean up any resources being used.
	''' </summary>
	Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private components As System.ComponentModel.IContainer = Nothing

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
		Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.lblColorPicker = New Infragistics.Win.Misc.UltraLabel
		Me.lblFontNameEditor = New Infragistics.Win.Misc.UltraLabel
		Me.ultraColorPicker = New Infragistics.Win.UltraWinEditors.UltraColorPicker
		Me.lblTimeZoneEditor = New Infragistics.Win.Misc.UltraLabel
		Me.ultraCalculatorDropDown = New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown
		Me.lblTimeSpanEditor = New Infragistics.Win.Misc.UltraLabel
		Me.ultraCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
		Me.lblDateTimeEditor = New Infragistics.Win.Misc.UltraLabel
		Me.ultraOptionSet = New Infragistics.Win.UltraWinEditors.UltraOptionSet
		Me.ultraTimeZoneEditor = New Infragistics.Win.UltraWinEditors.UltraTimeZoneEditor
		Me.lblCalcDropDown = New Infragistics.Win.Misc.UltraLabel
		Me.ultraTimeSpanEditor = New Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor
		Me.lblOptionSet = New Infragistics.Win.Misc.UltraLabel
		Me.ultraDateTimeEditor = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
		Me.lblCheckEditor = New Infragistics.Win.Misc.UltraLabel
		Me.ultraFontNameEditor = New Infragistics.Win.UltraWinEditors.UltraFontNameEditor
		Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.lblCurrencyEditor = New Infragistics.Win.Misc.UltraLabel
		Me.lblMaskedEditor = New Infragistics.Win.Misc.UltraLabel
		Me.lblNumericEditor = New Infragistics.Win.Misc.UltraLabel
		Me.lblTextEditor = New Infragistics.Win.Misc.UltraLabel
		Me.lblComboEditor = New Infragistics.Win.Misc.UltraLabel
		Me.lblCombo = New Infragistics.Win.Misc.UltraLabel
		Me.ultraCurrencyEditor = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
		Me.ultraMaskedEdit = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
		Me.ultraNumericEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.ultraTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.ultraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
		Me.ultraCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
		Me.chkAddButtonRightLeft = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
		Me.chkAddSpinButton = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
		Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
		Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
		Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
		Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
		Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
		Me.MainPanel = New Infragistics.Win.Misc.UltraPanel
		Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel
		Me.tabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
		Me.ultraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
		Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter
		Me.PanelRight = New Infragistics.Win.Misc.UltraPanel
		Me.btnEasyTouch = New Infragistics.Win.Misc.UltraButton
		Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter
		Me.PanelTop = New Infragistics.Win.Misc.UltraPanel
		Me.sampleInfo = New Infragistics.Extension.SampleInfoControl
		Me.ultraTouchProvider1 = New Infragistics.Win.Touch.UltraTouchProvider(Me.components)
		Me.ultraTabPageControl3.SuspendLayout()
		CType(Me.ultraColorPicker, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraCalculatorDropDown, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraCheckEditor, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraOptionSet, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraTimeZoneEditor, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraTimeSpanEditor, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraDateTimeEditor, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraFontNameEditor, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraTabPageControl4.SuspendLayout()
		CType(Me.ultraCurrencyEditor, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraNumericEditor, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraCombo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkAddButtonRightLeft, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkAddSpinButton, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MainPanel.ClientArea.SuspendLayout()
		Me.MainPanel.SuspendLayout()
		Me.PanelCenter.ClientArea.SuspendLayout()
		Me.PanelCenter.SuspendLayout()
		CType(Me.tabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tabControl1.SuspendLayout()
		Me.PanelRight.ClientArea.SuspendLayout()
		Me.PanelRight.SuspendLayout()
		Me.PanelTop.ClientArea.SuspendLayout()
		Me.PanelTop.SuspendLayout()
		CType(Me.ultraTouchProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ultraTabPageControl3
		'
		Me.ultraTabPageControl3.Controls.Add(Me.lblColorPicker)
		Me.ultraTabPageControl3.Controls.Add(Me.lblFontNameEditor)
		Me.ultraTabPageControl3.Controls.Add(Me.ultraColorPicker)
		Me.ultraTabPageControl3.Controls.Add(Me.lblTimeZoneEditor)
		Me.ultraTabPageControl3.Controls.Add(Me.ultraCalculatorDropDown)
		Me.ultraTabPageControl3.Controls.Add(Me.lblTimeSpanEditor)
		Me.ultraTabPageControl3.Controls.Add(Me.ultraCheckEditor)
		Me.ultraTabPageControl3.Controls.Add(Me.lblDateTimeEditor)
		Me.ultraTabPageControl3.Controls.Add(Me.ultraOptionSet)
		Me.ultraTabPageControl3.Controls.Add(Me.ultraTimeZoneEditor)
		Me.ultraTabPageControl3.Controls.Add(Me.lblCalcDropDown)
		Me.ultraTabPageControl3.Controls.Add(Me.ultraTimeSpanEditor)
		Me.ultraTabPageControl3.Controls.Add(Me.lblOptionSet)
		Me.ultraTabPageControl3.Controls.Add(Me.ultraDateTimeEditor)
		Me.ultraTabPageControl3.Controls.Add(Me.lblCheckEditor)
		Me.ultraTabPageControl3.Controls.Add(Me.ultraFontNameEditor)
		resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
		Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
		'
		'lblColorPicker
		'
		resources.ApplyResources(Me.lblColorPicker, "lblColorPicker")
		Me.lblColorPicker.Name = "lblColorPicker"
		'
		'lblFontNameEditor
		'
		resources.ApplyResources(Me.lblFontNameEditor, "lblFontNameEditor")
		Me.lblFontNameEditor.Name = "lblFontNameEditor"
		'
		'ultraColorPicker
		'
		resources.ApplyResources(Me.ultraColorPicker, "ultraColorPicker")
		Me.ultraColorPicker.Color = System.Drawing.Color.Empty
		Me.ultraColorPicker.Name = "ultraColorPicker"
		'
		'lblTimeZoneEditor
		'
		resources.ApplyResources(Me.lblTimeZoneEditor, "lblTimeZoneEditor")
		Me.lblTimeZoneEditor.Name = "lblTimeZoneEditor"
		'
		'ultraCalculatorDropDown
		'
		resources.ApplyResources(Me.ultraCalculatorDropDown, "ultraCalculatorDropDown")
		Me.ultraCalculatorDropDown.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
		Me.ultraCalculatorDropDown.Name = "ultraCalculatorDropDown"
		'
		'lblTimeSpanEditor
		'
		resources.ApplyResources(Me.lblTimeSpanEditor, "lblTimeSpanEditor")
		Me.lblTimeSpanEditor.Name = "lblTimeSpanEditor"
		'
		'ultraCheckEditor
		'
		resources.ApplyResources(Me.ultraCheckEditor, "ultraCheckEditor")
		Me.ultraCheckEditor.Name = "ultraCheckEditor"
		'
		'lblDateTimeEditor
		'
		resources.ApplyResources(Me.lblDateTimeEditor, "lblDateTimeEditor")
		Me.lblDateTimeEditor.Name = "lblDateTimeEditor"
		'
		'ultraOptionSet
		'
		resources.ApplyResources(Me.ultraOptionSet, "ultraOptionSet")
		Me.ultraOptionSet.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		ValueListItem1.DataValue = "Option1"
		resources.ApplyResources(ValueListItem1, "valueListItem1")
		ValueListItem1.ForceApplyResources = ""
		ValueListItem2.DataValue = "Option2"
		resources.ApplyResources(ValueListItem2, "valueListItem2")
		ValueListItem2.ForceApplyResources = ""
		ValueListItem3.DataValue = "Option3"
		resources.ApplyResources(ValueListItem3, "valueListItem261")
		ValueListItem3.ForceApplyResources = ""
		Me.ultraOptionSet.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
		Me.ultraOptionSet.ItemSpacingHorizontal = 5
		Me.ultraOptionSet.Name = "ultraOptionSet"
		'
		'ultraTimeZoneEditor
		'
		resources.ApplyResources(Me.ultraTimeZoneEditor, "ultraTimeZoneEditor")
		Me.ultraTimeZoneEditor.Name = "ultraTimeZoneEditor"
		'
		'lblCalcDropDown
		'
		resources.ApplyResources(Me.lblCalcDropDown, "lblCalcDropDown")
		Me.lblCalcDropDown.Name = "lblCalcDropDown"
		'
		'ultraTimeSpanEditor
		'
		resources.ApplyResources(Me.ultraTimeSpanEditor, "ultraTimeSpanEditor")
		Me.ultraTimeSpanEditor.Name = "ultraTimeSpanEditor"
		Me.ultraTimeSpanEditor.TimeSpan = System.TimeSpan.Parse("1.00:00:00")
		'
		'lblOptionSet
		'
		resources.ApplyResources(Me.lblOptionSet, "lblOptionSet")
		Me.lblOptionSet.Name = "lblOptionSet"
		'
		'ultraDateTimeEditor
		'
		resources.ApplyResources(Me.ultraDateTimeEditor, "ultraDateTimeEditor")
		Me.ultraDateTimeEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
		Me.ultraDateTimeEditor.Name = "ultraDateTimeEditor"
		'
		'lblCheckEditor
		'
		resources.ApplyResources(Me.lblCheckEditor, "lblCheckEditor")
		Me.lblCheckEditor.Name = "lblCheckEditor"
		'
		'ultraFontNameEditor
		'
		resources.ApplyResources(Me.ultraFontNameEditor, "ultraFontNameEditor")
		Me.ultraFontNameEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
		Me.ultraFontNameEditor.Name = "ultraFontNameEditor"
		'
		'ultraTabPageControl4
		'
		Me.ultraTabPageControl4.Controls.Add(Me.lblCurrencyEditor)
		Me.ultraTabPageControl4.Controls.Add(Me.lblMaskedEditor)
		Me.ultraTabPageControl4.Controls.Add(Me.lblNumericEditor)
		Me.ultraTabPageControl4.Controls.Add(Me.lblTextEditor)
		Me.ultraTabPageControl4.Controls.Add(Me.lblComboEditor)
		Me.ultraTabPageControl4.Controls.Add(Me.lblCombo)
		Me.ultraTabPageControl4.Controls.Add(Me.ultraCurrencyEditor)
		Me.ultraTabPageControl4.Controls.Add(Me.ultraMaskedEdit)
		Me.ultraTabPageControl4.Controls.Add(Me.ultraNumericEditor)
		Me.ultraTabPageControl4.Controls.Add(Me.ultraTextEditor)
		Me.ultraTabPageControl4.Controls.Add(Me.ultraComboEditor)
		Me.ultraTabPageControl4.Controls.Add(Me.ultraCombo)
		resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
		Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
		'
		'lblCurrencyEditor
		'
		resources.ApplyResources(Appearance1, "Appearance1")
		Me.lblCurrencyEditor.Appearance = Appearance1
		resources.ApplyResources(Me.lblCurrencyEditor, "lblCurrencyEditor")
		Me.lblCurrencyEditor.Name = "lblCurrencyEditor"
		'
		'lblMaskedEditor
		'
		resources.ApplyResources(Appearance2, "Appearance2")
		Me.lblMaskedEditor.Appearance = Appearance2
		resources.ApplyResources(Me.lblMaskedEditor, "lblMaskedEditor")
		Me.lblMaskedEditor.Name = "lblMaskedEditor"
		'
		'lblNumericEditor
		'
		resources.ApplyResources(Appearance3, "Appearance3")
		Me.lblNumericEditor.Appearance = Appearance3
		resources.ApplyResources(Me.lblNumericEditor, "lblNumericEditor")
		Me.lblNumericEditor.Name = "lblNumericEditor"
		'
		'lblTextEditor
		'
		resources.ApplyResources(Appearance4, "Appearance4")
		Me.lblTextEditor.Appearance = Appearance4
		resources.ApplyResources(Me.lblTextEditor, "lblTextEditor")
		Me.lblTextEditor.Name = "lblTextEditor"
		'
		'lblComboEditor
		'
		resources.ApplyResources(Appearance5, "Appearance5")
		Me.lblComboEditor.Appearance = Appearance5
		resources.ApplyResources(Me.lblComboEditor, "lblComboEditor")
		Me.lblComboEditor.Name = "lblComboEditor"
		'
		'lblCombo
		'
		resources.ApplyResources(Appearance6, "Appearance6")
		Me.lblCombo.Appearance = Appearance6
		resources.ApplyResources(Me.lblCombo, "lblCombo")
		Me.lblCombo.Name = "lblCombo"
		'
		'ultraCurrencyEditor
		'
		resources.ApplyResources(Me.ultraCurrencyEditor, "ultraCurrencyEditor")
		Me.ultraCurrencyEditor.Name = "ultraCurrencyEditor"
		'
		'ultraMaskedEdit
		'
		resources.ApplyResources(Me.ultraMaskedEdit, "ultraMaskedEdit")
		Me.ultraMaskedEdit.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String
		Me.ultraMaskedEdit.InputMask = "(###) ###-####"
		Me.ultraMaskedEdit.Name = "ultraMaskedEdit"
		Me.ultraMaskedEdit.NonAutoSizeHeight = 39
		'
		'ultraNumericEditor
		'
		resources.ApplyResources(Me.ultraNumericEditor, "ultraNumericEditor")
		Me.ultraNumericEditor.Name = "ultraNumericEditor"
		Me.ultraNumericEditor.NullText = "0"
		'
		'ultraTextEditor
		'
		resources.ApplyResources(Me.ultraTextEditor, "ultraTextEditor")
		Me.ultraTextEditor.Name = "ultraTextEditor"
		'
		'ultraComboEditor
		'
		resources.ApplyResources(Me.ultraComboEditor, "ultraComboEditor")
		Me.ultraComboEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
		Me.ultraComboEditor.Name = "ultraComboEditor"
		'
		'ultraCombo
		'
		resources.ApplyResources(Me.ultraCombo, "ultraCombo")
		Appearance7.BackColor = System.Drawing.SystemColors.Window
		Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.ultraCombo.DisplayLayout.Appearance = Appearance7
		Me.ultraCombo.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.ultraCombo.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
		Appearance50.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance50.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance50.BorderColor = System.Drawing.SystemColors.Window
		Me.ultraCombo.DisplayLayout.GroupByBox.Appearance = Appearance50
		Appearance51.ForeColor = System.Drawing.SystemColors.GrayText
		Me.ultraCombo.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance51
		Me.ultraCombo.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance52.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance52.BackColor2 = System.Drawing.SystemColors.Control
		Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance52.ForeColor = System.Drawing.SystemColors.GrayText
		Me.ultraCombo.DisplayLayout.GroupByBox.PromptAppearance = Appearance52
		Me.ultraCombo.DisplayLayout.MaxColScrollRegions = 1
		Me.ultraCombo.DisplayLayout.MaxRowScrollRegions = 1
		Appearance53.BackColor = System.Drawing.SystemColors.Window
		Appearance53.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ultraCombo.DisplayLayout.Override.ActiveCellAppearance = Appearance53
		Appearance54.BackColor = System.Drawing.SystemColors.Highlight
		Appearance54.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.ultraCombo.DisplayLayout.Override.ActiveRowAppearance = Appearance54
		Me.ultraCombo.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.ultraCombo.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance55.BackColor = System.Drawing.SystemColors.Window
		Me.ultraCombo.DisplayLayout.Override.CardAreaAppearance = Appearance55
		Appearance56.BorderColor = System.Drawing.Color.Silver
		Appearance56.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.ultraCombo.DisplayLayout.Override.CellAppearance = Appearance56
		Me.ultraCombo.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.ultraCombo.DisplayLayout.Override.CellPadding = 0
		Appearance57.BackColor = System.Drawing.SystemColors.Control
		Appearance57.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance57.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance57.BorderColor = System.Drawing.SystemColors.Window
		Me.ultraCombo.DisplayLayout.Override.GroupByRowAppearance = Appearance57
		resources.ApplyResources(Appearance16, "Appearance16")
		Me.ultraCombo.DisplayLayout.Override.HeaderAppearance = Appearance16
		Me.ultraCombo.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.ultraCombo.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance58.BackColor = System.Drawing.SystemColors.Window
		Appearance58.BorderColor = System.Drawing.Color.Silver
		Me.ultraCombo.DisplayLayout.Override.RowAppearance = Appearance58
		Me.ultraCombo.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
		Appearance59.BackColor = System.Drawing.SystemColors.ControlLight
		Me.ultraCombo.DisplayLayout.Override.TemplateAddRowAppearance = Appearance59
		Me.ultraCombo.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.ultraCombo.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.ultraCombo.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.ultraCombo.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
		Me.ultraCombo.Name = "ultraCombo"
		'
		'chkAddButtonRightLeft
		'
		resources.ApplyResources(Me.chkAddButtonRightLeft, "chkAddButtonRightLeft")
		Me.chkAddButtonRightLeft.BackColor = System.Drawing.Color.Transparent
		Me.chkAddButtonRightLeft.BackColorInternal = System.Drawing.Color.Transparent
		Me.chkAddButtonRightLeft.Name = "chkAddButtonRightLeft"
		'
		'chkAddSpinButton
		'
		resources.ApplyResources(Me.chkAddSpinButton, "chkAddSpinButton")
		Me.chkAddSpinButton.BackColor = System.Drawing.Color.Transparent
		Me.chkAddSpinButton.BackColorInternal = System.Drawing.Color.Transparent
		Me.chkAddSpinButton.Name = "chkAddSpinButton"
		'
		'ultraFormManager1
		'
		Me.ultraFormManager1.Form = Me
		Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardCaptionWithEmbossedTitle
		Me.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'_CardView_UltraFormManager_Dock_Area_Left
		'
		Me._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
		Me._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
		Me._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		Me._CardView_UltraFormManager_Dock_Area_Left.FormManager = Me.ultraFormManager1
		Me._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
		resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left")
		Me._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left"
		'
		'_CardView_UltraFormManager_Dock_Area_Right
		'
		Me._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
		Me._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
		Me._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		Me._CardView_UltraFormManager_Dock_Area_Right.FormManager = Me.ultraFormManager1
		Me._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
		resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right")
		Me._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right"
		'
		'_CardView_UltraFormManager_Dock_Area_Top
		'
		Me._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
		Me._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
		Me._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._CardView_UltraFormManager_Dock_Area_Top.FormManager = Me.ultraFormManager1
		resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top")
		Me._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top"
		'
		'_CardView_UltraFormManager_Dock_Area_Bottom
		'
		Me._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
		Me._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
		Me._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		Me._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = Me.ultraFormManager1
		Me._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
		resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom")
		Me._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom"
		'
		'MainPanel
		'
		Me.MainPanel.ClientArea.Controls.Add(Me.PanelCenter)
		Me.MainPanel.ClientArea.Controls.Add(Me.SplitterRight)
		Me.MainPanel.ClientArea.Controls.Add(Me.PanelRight)
		Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
		Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
		resources.ApplyResources(Me.MainPanel, "MainPanel")
		Me.MainPanel.Name = "MainPanel"
		'
		'PanelCenter
		'
		Me.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.PanelCenter.ClientArea.Controls.Add(Me.tabControl1)
		resources.ApplyResources(Me.PanelCenter, "PanelCenter")
		Me.PanelCenter.Name = "PanelCenter"
		'
		'tabControl1
		'
		Appearance60.BorderAlpha = Infragistics.Win.Alpha.Transparent
		Me.tabControl1.Appearance = Appearance60
		Me.tabControl1.Controls.Add(Me.ultraTabSharedControlsPage2)
		Me.tabControl1.Controls.Add(Me.ultraTabPageControl3)
		Me.tabControl1.Controls.Add(Me.ultraTabPageControl4)
		resources.ApplyResources(Me.tabControl1, "tabControl1")
		Me.tabControl1.Name = "tabControl1"
		Me.tabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage2
		Me.tabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
		Me.tabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
		UltraTab1.Key = "Selectable Editors"
		UltraTab1.TabPage = Me.ultraTabPageControl3
		resources.ApplyResources(UltraTab1, "ultraTab4")
		UltraTab1.ForceApplyResources = ""
		UltraTab2.Key = "Text Editors"
		UltraTab2.TabPage = Me.ultraTabPageControl4
		resources.ApplyResources(UltraTab2, "ultraTab5")
		UltraTab2.ForceApplyResources = ""
		Me.tabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
		Me.tabControl1.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
		'
		'ultraTabSharedControlsPage2
		'
		resources.ApplyResources(Me.ultraTabSharedControlsPage2, "ultraTabSharedControlsPage2")
		Me.ultraTabSharedControlsPage2.Name = "ultraTabSharedControlsPage2"
		'
		'SplitterRight
		'
		Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.SplitterRight, "SplitterRight")
		Me.SplitterRight.Name = "SplitterRight"
		Me.SplitterRight.RestoreExtent = 250
		'
		'PanelRight
		'
		Me.PanelRight.AutoScroll = True
		Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.PanelRight.ClientArea.Controls.Add(Me.chkAddButtonRightLeft)
		Me.PanelRight.ClientArea.Controls.Add(Me.btnEasyTouch)
		Me.PanelRight.ClientArea.Controls.Add(Me.chkAddSpinButton)
		resources.ApplyResources(Me.PanelRight, "PanelRight")
		Me.PanelRight.Name = "PanelRight"
		'
		'btnEasyTouch
		'
		resources.ApplyResources(Me.btnEasyTouch, "btnEasyTouch")
		Me.btnEasyTouch.Name = "btnEasyTouch"
		Me.btnEasyTouch.ShowFocusRect = False
		'
		'SplitterTop
		'
		Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.SplitterTop, "SplitterTop")
		Me.SplitterTop.Name = "SplitterTop"
		Me.SplitterTop.RestoreExtent = 100
		'
		'PanelTop
		'
		Me.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
		resources.ApplyResources(Me.PanelTop, "PanelTop")
		Me.PanelTop.Name = "PanelTop"
		Me.PanelTop.Tag = "Top"
		'
		'sampleInfo
		'
		Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
		Me.sampleInfo.CodeViewerFilePathCS = Nothing
		Me.sampleInfo.CodeViewerFilePathVB = Nothing
		resources.ApplyResources(Me.sampleInfo, "sampleInfo")
		Me.sampleInfo.Name = "sampleInfo"
		Me.sampleInfo.SampleCodeCSharp = ""
		Me.sampleInfo.SampleCodeVBasic = ""
		Me.sampleInfo.SampleDescription = "TODO: set sample description in code-behind"
		Me.sampleInfo.SampleTitle = "Code Sample Viewer"
		'
		'ultraTouchProvider1
		'
		Me.ultraTouchProvider1.ContainingControl = Me
		'
		'SampleForm
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.Controls.Add(Me.MainPanel)
		Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Left)
		Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Right)
		Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Top)
		Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Bottom)
		Me.Name = "SampleForm"
		Me.ultraTabPageControl3.ResumeLayout(False)
		Me.ultraTabPageControl3.PerformLayout()
		CType(Me.ultraColorPicker, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraCalculatorDropDown, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraCheckEditor, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraOptionSet, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraTimeZoneEditor, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraTimeSpanEditor, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraDateTimeEditor, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraFontNameEditor, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraTabPageControl4.ResumeLayout(False)
		Me.ultraTabPageControl4.PerformLayout()
		CType(Me.ultraCurrencyEditor, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraNumericEditor, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraCombo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkAddButtonRightLeft, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkAddSpinButton, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MainPanel.ClientArea.ResumeLayout(False)
		Me.MainPanel.ResumeLayout(False)
		Me.PanelCenter.ClientArea.ResumeLayout(False)
		Me.PanelCenter.ResumeLayout(False)
		CType(Me.tabControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabControl1.ResumeLayout(False)
		Me.PanelRight.ClientArea.ResumeLayout(False)
		Me.PanelRight.ClientArea.PerformLayout()
		Me.PanelRight.ResumeLayout(False)
		Me.PanelTop.ClientArea.ResumeLayout(False)
		Me.PanelTop.ResumeLayout(False)
		CType(Me.ultraTouchProvider1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
