namespace TouchEnabledEditorsAndGridElements.CS
{
	partial class TouchForm
	{
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components;

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		/// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null))
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		#region Windows Form Designer generated code

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TouchForm));
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton dateButton1 = new Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton();
			Infragistics.Win.ValueListItem valueListItem285 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem286 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem6 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem5 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem10 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem11 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem12 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem13 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem8 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem9 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem7 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinGrid.UltraGridBand ultraGridBand1 = new Infragistics.Win.UltraWinGrid.UltraGridBand("TestDataItem", -1);
			Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn4 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Computer", -1, null, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, false);
			Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn5 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Price");
			Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn6 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("PurchaseDate");
			Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance20 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance21 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance22 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance23 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinTabControl.UltraTab ultraTab3 = new Infragistics.Win.UltraWinTabControl.UltraTab();
			Infragistics.Win.UltraWinTabControl.UltraTab ultraTab4 = new Infragistics.Win.UltraWinTabControl.UltraTab();
			this.ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
			this.splitContainer3 = new System.Windows.Forms.SplitContainer();
			this.ultraPanel1 = new Infragistics.Win.Misc.UltraPanel();
			this.ultraCheckEditor_AddSpinButton = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraCheckEditor_AddButtonRightLeft = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.splitContainer4 = new System.Windows.Forms.SplitContainer();
			this.ultraDateTimeEditor = new Infragistics.Win.UltraWinEditors.UltraDateTimeEditor();
			this.ultraLabel_UltraDateTimeEditor = new Infragistics.Win.Misc.UltraLabel();
			this.ultraCurrencyEditor = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
			this.ultraLabel_UltraCurrencyEditor = new Infragistics.Win.Misc.UltraLabel();
			this.ultraComboEditor = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.ultraLabel_UltraComboEditor = new Infragistics.Win.Misc.UltraLabel();
			this.ultraCombo = new Infragistics.Win.UltraWinGrid.UltraCombo();
			this.ultraLabel_UltraCombo = new Infragistics.Win.Misc.UltraLabel();
			this.ultraColorPicker = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
			this.ultraLabel_UltraColorPicker = new Infragistics.Win.Misc.UltraLabel();
			this.ultraCheckEditor = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraLabel_UltraCheckEditor = new Infragistics.Win.Misc.UltraLabel();
			this.ultraCalendarCombo = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
			this.ultraLabel_UltraCalendarCombo = new Infragistics.Win.Misc.UltraLabel();
			this.ultraLabel_UltraCalculatorDropDown = new Infragistics.Win.Misc.UltraLabel();
			this.ultraCalculatorDropDown = new Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown();
			this.ultraTimeZoneEditor = new Infragistics.Win.UltraWinEditors.UltraTimeZoneEditor();
			this.ultraLabel_UltraFontNameEditor = new Infragistics.Win.Misc.UltraLabel();
			this.ultraTimeSpanEditor = new Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor();
			this.ultraLabel_UltraFormattedTextEditor = new Infragistics.Win.Misc.UltraLabel();
			this.ultraTextEditor = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
			this.ultraLabel_UltraMaskedEdit = new Infragistics.Win.Misc.UltraLabel();
			this.ultraOptionSet = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
			this.ultraLabel_UltraNumericEditor = new Infragistics.Win.Misc.UltraLabel();
			this.ultraNumericEditor = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
			this.ultraLabel_UltraOptionSet = new Infragistics.Win.Misc.UltraLabel();
			this.ultraMaskedEdit = new Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit();
			this.ultraLabel_UltraTextEditor = new Infragistics.Win.Misc.UltraLabel();
			this.ultraFormattedTextEditor = new Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor();
			this.ultraLabel_UltraTimeSpanEditor = new Infragistics.Win.Misc.UltraLabel();
			this.ultraFontNameEditor = new Infragistics.Win.UltraWinEditors.UltraFontNameEditor();
			this.ultraLabel_UltraTimeZoneEditor = new Infragistics.Win.Misc.UltraLabel();
			this.ultraTabPageControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
			this.splitContainer5 = new System.Windows.Forms.SplitContainer();
			this.ultraPanel4 = new Infragistics.Win.Misc.UltraPanel();
			this.ultraCheckEditor_RowFiltering = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraCheckEditor_SwitchToCardView = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraCheckEditor_RowSelectorEditTemplate = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraCheckEditor_EnableColumnSwapping = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraCheckEditor_ExpansionIndicator = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraCheckEditor_EnableFixedHeader = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraCheckEditor_EnableRowSelectors = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraCheckEditor_EnableHeaderCheckBox = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraCheckEditor_EnableFilterOperator = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.ultraCheckEditor_EnableColumnChooser = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.splitContainer6 = new System.Windows.Forms.SplitContainer();
			this.ultraLabel_EnableSummary = new Infragistics.Win.Misc.UltraLabel();
			this.ultraComboEditor_EnableSummary = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.ultraLabel_CardViewStyle = new Infragistics.Win.Misc.UltraLabel();
			this.ultraComboEditor_SelectCardViewStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.ultraComboEditor_FixedRowIndicator = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.ultraLabel_FixedRowIndicator = new Infragistics.Win.Misc.UltraLabel();
			this.ultraGrid1 = new Infragistics.Win.UltraWinGrid.UltraGrid();
			this.splitContainer1 = new System.Windows.Forms.SplitContainer();
			this.splitContainer2 = new System.Windows.Forms.SplitContainer();
			this.ultraPanel2 = new Infragistics.Win.Misc.UltraPanel();
			this.btnEnableTouch = new Infragistics.Win.Misc.UltraButton();
			this.ultraPanel3 = new Infragistics.Win.Misc.UltraPanel();
			this.ultraLabel_SampleDescription = new Infragistics.Win.Misc.UltraLabel();
			this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
			this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
			this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
			this.ultraTabPageControl1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.splitContainer3)).BeginInit();
			this.splitContainer3.Panel1.SuspendLayout();
			this.splitContainer3.Panel2.SuspendLayout();
			this.splitContainer3.SuspendLayout();
			this.ultraPanel1.ClientArea.SuspendLayout();
			this.ultraPanel1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_AddSpinButton)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_AddButtonRightLeft)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.splitContainer4)).BeginInit();
			this.splitContainer4.Panel1.SuspendLayout();
			this.splitContainer4.Panel2.SuspendLayout();
			this.splitContainer4.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraDateTimeEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCurrencyEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCombo)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraColorPicker)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCalendarCombo)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCalculatorDropDown)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTimeZoneEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTimeSpanEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraFontNameEditor)).BeginInit();
			this.ultraTabPageControl2.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.splitContainer5)).BeginInit();
			this.splitContainer5.Panel1.SuspendLayout();
			this.splitContainer5.Panel2.SuspendLayout();
			this.splitContainer5.SuspendLayout();
			this.ultraPanel4.ClientArea.SuspendLayout();
			this.ultraPanel4.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_RowFiltering)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_SwitchToCardView)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_RowSelectorEditTemplate)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_EnableColumnSwapping)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_ExpansionIndicator)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_EnableFixedHeader)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_EnableRowSelectors)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_EnableHeaderCheckBox)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_EnableFilterOperator)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_EnableColumnChooser)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.splitContainer6)).BeginInit();
			this.splitContainer6.Panel1.SuspendLayout();
			this.splitContainer6.Panel2.SuspendLayout();
			this.splitContainer6.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_EnableSummary)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_SelectCardViewStyle)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_FixedRowIndicator)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).BeginInit();
			this.splitContainer1.Panel1.SuspendLayout();
			this.splitContainer1.Panel2.SuspendLayout();
			this.splitContainer1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.splitContainer2)).BeginInit();
			this.splitContainer2.Panel1.SuspendLayout();
			this.splitContainer2.Panel2.SuspendLayout();
			this.splitContainer2.SuspendLayout();
			this.ultraPanel2.ClientArea.SuspendLayout();
			this.ultraPanel2.SuspendLayout();
			this.ultraPanel3.ClientArea.SuspendLayout();
			this.ultraPanel3.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
			this.ultraTabControl1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).BeginInit();
			this.SuspendLayout();
			// 
			// ultraTabPageControl1
			// 
			this.ultraTabPageControl1.Controls.Add(this.splitContainer3);
			resources.ApplyResources(this.ultraTabPageControl1, "ultraTabPageControl1");
			this.ultraTabPageControl1.Name = "ultraTabPageControl1";
			// 
			// splitContainer3
			// 
			resources.ApplyResources(this.splitContainer3, "splitContainer3");
			this.splitContainer3.Name = "splitContainer3";
			// 
			// splitContainer3.Panel1
			// 
			this.splitContainer3.Panel1.Controls.Add(this.ultraPanel1);
			// 
			// splitContainer3.Panel2
			// 
			this.splitContainer3.Panel2.Controls.Add(this.splitContainer4);
			// 
			// ultraPanel1
			// 
			// 
			// ultraPanel1.ClientArea
			// 
			this.ultraPanel1.ClientArea.Controls.Add(this.ultraCheckEditor_AddSpinButton);
			this.ultraPanel1.ClientArea.Controls.Add(this.ultraCheckEditor_AddButtonRightLeft);
			resources.ApplyResources(this.ultraPanel1, "ultraPanel1");
			this.ultraPanel1.Name = "ultraPanel1";
			// 
			// ultraCheckEditor_AddSpinButton
			// 
			resources.ApplyResources(this.ultraCheckEditor_AddSpinButton, "ultraCheckEditor_AddSpinButton");
			this.ultraCheckEditor_AddSpinButton.BackColor = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_AddSpinButton.BackColorInternal = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_AddSpinButton.Name = "ultraCheckEditor_AddSpinButton";
			this.ultraCheckEditor_AddSpinButton.CheckedChanged += new System.EventHandler(this.UltraCheckEditorAddSpinButtonCheckedChanged);
			// 
			// ultraCheckEditor_AddButtonRightLeft
			// 
			resources.ApplyResources(this.ultraCheckEditor_AddButtonRightLeft, "ultraCheckEditor_AddButtonRightLeft");
			this.ultraCheckEditor_AddButtonRightLeft.BackColor = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_AddButtonRightLeft.BackColorInternal = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_AddButtonRightLeft.Name = "ultraCheckEditor_AddButtonRightLeft";
			this.ultraCheckEditor_AddButtonRightLeft.CheckedChanged += new System.EventHandler(this.UltraCheckEditorAddButtonRightLeftCheckedChanged);
			// 
			// splitContainer4
			// 
			resources.ApplyResources(this.splitContainer4, "splitContainer4");
			this.splitContainer4.Name = "splitContainer4";
			// 
			// splitContainer4.Panel1
			// 
			this.splitContainer4.Panel1.Controls.Add(this.ultraDateTimeEditor);
			this.splitContainer4.Panel1.Controls.Add(this.ultraLabel_UltraDateTimeEditor);
			this.splitContainer4.Panel1.Controls.Add(this.ultraCurrencyEditor);
			this.splitContainer4.Panel1.Controls.Add(this.ultraLabel_UltraCurrencyEditor);
			this.splitContainer4.Panel1.Controls.Add(this.ultraComboEditor);
			this.splitContainer4.Panel1.Controls.Add(this.ultraLabel_UltraComboEditor);
			this.splitContainer4.Panel1.Controls.Add(this.ultraCombo);
			this.splitContainer4.Panel1.Controls.Add(this.ultraLabel_UltraCombo);
			this.splitContainer4.Panel1.Controls.Add(this.ultraColorPicker);
			this.splitContainer4.Panel1.Controls.Add(this.ultraLabel_UltraColorPicker);
			this.splitContainer4.Panel1.Controls.Add(this.ultraCheckEditor);
			this.splitContainer4.Panel1.Controls.Add(this.ultraLabel_UltraCheckEditor);
			this.splitContainer4.Panel1.Controls.Add(this.ultraCalendarCombo);
			this.splitContainer4.Panel1.Controls.Add(this.ultraLabel_UltraCalendarCombo);
			this.splitContainer4.Panel1.Controls.Add(this.ultraLabel_UltraCalculatorDropDown);
			this.splitContainer4.Panel1.Controls.Add(this.ultraCalculatorDropDown);
			// 
			// splitContainer4.Panel2
			// 
			this.splitContainer4.Panel2.Controls.Add(this.ultraTimeZoneEditor);
			this.splitContainer4.Panel2.Controls.Add(this.ultraLabel_UltraFontNameEditor);
			this.splitContainer4.Panel2.Controls.Add(this.ultraTimeSpanEditor);
			this.splitContainer4.Panel2.Controls.Add(this.ultraLabel_UltraFormattedTextEditor);
			this.splitContainer4.Panel2.Controls.Add(this.ultraTextEditor);
			this.splitContainer4.Panel2.Controls.Add(this.ultraLabel_UltraMaskedEdit);
			this.splitContainer4.Panel2.Controls.Add(this.ultraOptionSet);
			this.splitContainer4.Panel2.Controls.Add(this.ultraLabel_UltraNumericEditor);
			this.splitContainer4.Panel2.Controls.Add(this.ultraNumericEditor);
			this.splitContainer4.Panel2.Controls.Add(this.ultraLabel_UltraOptionSet);
			this.splitContainer4.Panel2.Controls.Add(this.ultraMaskedEdit);
			this.splitContainer4.Panel2.Controls.Add(this.ultraLabel_UltraTextEditor);
			this.splitContainer4.Panel2.Controls.Add(this.ultraFormattedTextEditor);
			this.splitContainer4.Panel2.Controls.Add(this.ultraLabel_UltraTimeSpanEditor);
			this.splitContainer4.Panel2.Controls.Add(this.ultraFontNameEditor);
			this.splitContainer4.Panel2.Controls.Add(this.ultraLabel_UltraTimeZoneEditor);
			// 
			// ultraDateTimeEditor
			// 
			this.ultraDateTimeEditor.DateTime = new System.DateTime(2012, 12, 6, 0, 0, 0, 0);
			resources.ApplyResources(this.ultraDateTimeEditor, "ultraDateTimeEditor");
			this.ultraDateTimeEditor.Name = "ultraDateTimeEditor";
			this.ultraDateTimeEditor.Value = new System.DateTime(2012, 12, 6, 0, 0, 0, 0);
			// 
			// ultraLabel_UltraDateTimeEditor
			// 
			resources.ApplyResources(this.ultraLabel_UltraDateTimeEditor, "ultraLabel_UltraDateTimeEditor");
			this.ultraLabel_UltraDateTimeEditor.Name = "ultraLabel_UltraDateTimeEditor";
			// 
			// ultraCurrencyEditor
			// 
			resources.ApplyResources(this.ultraCurrencyEditor, "ultraCurrencyEditor");
			this.ultraCurrencyEditor.Name = "ultraCurrencyEditor";
			// 
			// ultraLabel_UltraCurrencyEditor
			// 
			resources.ApplyResources(this.ultraLabel_UltraCurrencyEditor, "ultraLabel_UltraCurrencyEditor");
			this.ultraLabel_UltraCurrencyEditor.Name = "ultraLabel_UltraCurrencyEditor";
			// 
			// ultraComboEditor
			// 
			resources.ApplyResources(this.ultraComboEditor, "ultraComboEditor");
			this.ultraComboEditor.Name = "ultraComboEditor";
			// 
			// ultraLabel_UltraComboEditor
			// 
			resources.ApplyResources(this.ultraLabel_UltraComboEditor, "ultraLabel_UltraComboEditor");
			this.ultraLabel_UltraComboEditor.Name = "ultraLabel_UltraComboEditor";
			// 
			// ultraCombo
			// 
			appearance1.BackColor = System.Drawing.SystemColors.Window;
			appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption;
			this.ultraCombo.DisplayLayout.Appearance = appearance1;
			this.ultraCombo.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
			this.ultraCombo.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
			appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder;
			appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark;
			appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
			appearance2.BorderColor = System.Drawing.SystemColors.Window;
			this.ultraCombo.DisplayLayout.GroupByBox.Appearance = appearance2;
			appearance3.ForeColor = System.Drawing.SystemColors.GrayText;
			this.ultraCombo.DisplayLayout.GroupByBox.BandLabelAppearance = appearance3;
			this.ultraCombo.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
			appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight;
			appearance4.BackColor2 = System.Drawing.SystemColors.Control;
			appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical;
			appearance4.ForeColor = System.Drawing.SystemColors.GrayText;
			this.ultraCombo.DisplayLayout.GroupByBox.PromptAppearance = appearance4;
			this.ultraCombo.DisplayLayout.MaxColScrollRegions = 1;
			this.ultraCombo.DisplayLayout.MaxRowScrollRegions = 1;
			appearance5.BackColor = System.Drawing.SystemColors.Window;
			appearance5.ForeColor = System.Drawing.SystemColors.ControlText;
			this.ultraCombo.DisplayLayout.Override.ActiveCellAppearance = appearance5;
			appearance6.BackColor = System.Drawing.SystemColors.Highlight;
			appearance6.ForeColor = System.Drawing.SystemColors.HighlightText;
			this.ultraCombo.DisplayLayout.Override.ActiveRowAppearance = appearance6;
			this.ultraCombo.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
			this.ultraCombo.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
			appearance7.BackColor = System.Drawing.SystemColors.Window;
			this.ultraCombo.DisplayLayout.Override.CardAreaAppearance = appearance7;
			appearance8.BorderColor = System.Drawing.Color.Silver;
			appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
			this.ultraCombo.DisplayLayout.Override.CellAppearance = appearance8;
			this.ultraCombo.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
			this.ultraCombo.DisplayLayout.Override.CellPadding = 0;
			appearance9.BackColor = System.Drawing.SystemColors.Control;
			appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark;
			appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
			appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical;
			appearance9.BorderColor = System.Drawing.SystemColors.Window;
			this.ultraCombo.DisplayLayout.Override.GroupByRowAppearance = appearance9;
			this.ultraCombo.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
			this.ultraCombo.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
			appearance10.BackColor = System.Drawing.SystemColors.Window;
			appearance10.BorderColor = System.Drawing.Color.Silver;
			this.ultraCombo.DisplayLayout.Override.RowAppearance = appearance10;
			this.ultraCombo.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
			appearance11.BackColor = System.Drawing.SystemColors.ControlLight;
			resources.ApplyResources(appearance11, "appearance11");
			this.ultraCombo.DisplayLayout.Override.TemplateAddRowAppearance = appearance11;
			this.ultraCombo.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
			this.ultraCombo.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
			this.ultraCombo.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
			resources.ApplyResources(this.ultraCombo, "ultraCombo");
			this.ultraCombo.Name = "ultraCombo";
			// 
			// ultraLabel_UltraCombo
			// 
			resources.ApplyResources(this.ultraLabel_UltraCombo, "ultraLabel_UltraCombo");
			this.ultraLabel_UltraCombo.Name = "ultraLabel_UltraCombo";
			// 
			// ultraColorPicker
			// 
			resources.ApplyResources(this.ultraColorPicker, "ultraColorPicker");
			this.ultraColorPicker.Name = "ultraColorPicker";
			// 
			// ultraLabel_UltraColorPicker
			// 
			resources.ApplyResources(this.ultraLabel_UltraColorPicker, "ultraLabel_UltraColorPicker");
			this.ultraLabel_UltraColorPicker.Name = "ultraLabel_UltraColorPicker";
			// 
			// ultraCheckEditor
			// 
			resources.ApplyResources(this.ultraCheckEditor, "ultraCheckEditor");
			appearance12.BorderAlpha = Infragistics.Win.Alpha.Transparent;
			this.ultraCheckEditor.CheckedAppearance = appearance12;
			this.ultraCheckEditor.Name = "ultraCheckEditor";
			// 
			// ultraLabel_UltraCheckEditor
			// 
			resources.ApplyResources(this.ultraLabel_UltraCheckEditor, "ultraLabel_UltraCheckEditor");
			this.ultraLabel_UltraCheckEditor.Name = "ultraLabel_UltraCheckEditor";
			// 
			// ultraCalendarCombo
			// 
			this.ultraCalendarCombo.DateButtons.Add(dateButton1);
			resources.ApplyResources(this.ultraCalendarCombo, "ultraCalendarCombo");
			this.ultraCalendarCombo.Name = "ultraCalendarCombo";
			this.ultraCalendarCombo.NonAutoSizeHeight = 39;
			this.ultraCalendarCombo.Value = new System.DateTime(2012, 12, 6, 0, 0, 0, 0);
			// 
			// ultraLabel_UltraCalendarCombo
			// 
			resources.ApplyResources(this.ultraLabel_UltraCalendarCombo, "ultraLabel_UltraCalendarCombo");
			this.ultraLabel_UltraCalendarCombo.Name = "ultraLabel_UltraCalendarCombo";
			// 
			// ultraLabel_UltraCalculatorDropDown
			// 
			resources.ApplyResources(this.ultraLabel_UltraCalculatorDropDown, "ultraLabel_UltraCalculatorDropDown");
			this.ultraLabel_UltraCalculatorDropDown.Name = "ultraLabel_UltraCalculatorDropDown";
			// 
			// ultraCalculatorDropDown
			// 
			resources.ApplyResources(this.ultraCalculatorDropDown, "ultraCalculatorDropDown");
			this.ultraCalculatorDropDown.Name = "ultraCalculatorDropDown";
			// 
			// ultraTimeZoneEditor
			// 
			this.ultraTimeZoneEditor.DropDownStyle = Infragistics.Win.DropDownStyle.Default;
			resources.ApplyResources(this.ultraTimeZoneEditor, "ultraTimeZoneEditor");
			this.ultraTimeZoneEditor.Name = "ultraTimeZoneEditor";
			// 
			// ultraLabel_UltraFontNameEditor
			// 
			resources.ApplyResources(this.ultraLabel_UltraFontNameEditor, "ultraLabel_UltraFontNameEditor");
			this.ultraLabel_UltraFontNameEditor.Name = "ultraLabel_UltraFontNameEditor";
			// 
			// ultraTimeSpanEditor
			// 
			resources.ApplyResources(this.ultraTimeSpanEditor, "ultraTimeSpanEditor");
			this.ultraTimeSpanEditor.Name = "ultraTimeSpanEditor";
			this.ultraTimeSpanEditor.TimeSpan = System.TimeSpan.Parse("1.00:00:00");
			// 
			// ultraLabel_UltraFormattedTextEditor
			// 
			resources.ApplyResources(this.ultraLabel_UltraFormattedTextEditor, "ultraLabel_UltraFormattedTextEditor");
			this.ultraLabel_UltraFormattedTextEditor.Name = "ultraLabel_UltraFormattedTextEditor";
			// 
			// ultraTextEditor
			// 
			resources.ApplyResources(this.ultraTextEditor, "ultraTextEditor");
			this.ultraTextEditor.Name = "ultraTextEditor";
			// 
			// ultraLabel_UltraMaskedEdit
			// 
			resources.ApplyResources(this.ultraLabel_UltraMaskedEdit, "ultraLabel_UltraMaskedEdit");
			this.ultraLabel_UltraMaskedEdit.Name = "ultraLabel_UltraMaskedEdit";
			// 
			// ultraOptionSet
			// 
			this.ultraOptionSet.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			valueListItem285.DataValue = "Red";
			resources.ApplyResources(valueListItem285, "valueListItem285");
			valueListItem285.Tag = "Red";
			valueListItem285.ForceApplyResources = "";
			valueListItem286.DataValue = "Blue";
			resources.ApplyResources(valueListItem286, "valueListItem286");
			valueListItem286.Tag = "Blue";
			valueListItem286.ForceApplyResources = "";
			this.ultraOptionSet.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem285,
            valueListItem286});
			resources.ApplyResources(this.ultraOptionSet, "ultraOptionSet");
			this.ultraOptionSet.Name = "ultraOptionSet";
			this.ultraOptionSet.ValueChanged += new System.EventHandler(this.UltraOptionSetValueChanged);
			// 
			// ultraLabel_UltraNumericEditor
			// 
			resources.ApplyResources(this.ultraLabel_UltraNumericEditor, "ultraLabel_UltraNumericEditor");
			this.ultraLabel_UltraNumericEditor.Name = "ultraLabel_UltraNumericEditor";
			// 
			// ultraNumericEditor
			// 
			resources.ApplyResources(this.ultraNumericEditor, "ultraNumericEditor");
			this.ultraNumericEditor.Name = "ultraNumericEditor";
			// 
			// ultraLabel_UltraOptionSet
			// 
			resources.ApplyResources(this.ultraLabel_UltraOptionSet, "ultraLabel_UltraOptionSet");
			this.ultraLabel_UltraOptionSet.Name = "ultraLabel_UltraOptionSet";
			// 
			// ultraMaskedEdit
			// 
			this.ultraMaskedEdit.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.UInteger;
			resources.ApplyResources(this.ultraMaskedEdit, "ultraMaskedEdit");
			this.ultraMaskedEdit.Name = "ultraMaskedEdit";
			this.ultraMaskedEdit.NonAutoSizeHeight = 20;
			this.ultraMaskedEdit.SpinIncrement = 1u;
			this.ultraMaskedEdit.SpinWrap = true;
			// 
			// ultraLabel_UltraTextEditor
			// 
			resources.ApplyResources(this.ultraLabel_UltraTextEditor, "ultraLabel_UltraTextEditor");
			this.ultraLabel_UltraTextEditor.Name = "ultraLabel_UltraTextEditor";
			// 
			// ultraFormattedTextEditor
			// 
			resources.ApplyResources(this.ultraFormattedTextEditor, "ultraFormattedTextEditor");
			this.ultraFormattedTextEditor.Name = "ultraFormattedTextEditor";
			// 
			// ultraLabel_UltraTimeSpanEditor
			// 
			resources.ApplyResources(this.ultraLabel_UltraTimeSpanEditor, "ultraLabel_UltraTimeSpanEditor");
			this.ultraLabel_UltraTimeSpanEditor.Name = "ultraLabel_UltraTimeSpanEditor";
			// 
			// ultraFontNameEditor
			// 
			resources.ApplyResources(this.ultraFontNameEditor, "ultraFontNameEditor");
			this.ultraFontNameEditor.Name = "ultraFontNameEditor";
			this.ultraFontNameEditor.ValueChanged += new System.EventHandler(this.UltraFontNameEditorValueChanged);
			// 
			// ultraLabel_UltraTimeZoneEditor
			// 
			resources.ApplyResources(this.ultraLabel_UltraTimeZoneEditor, "ultraLabel_UltraTimeZoneEditor");
			this.ultraLabel_UltraTimeZoneEditor.Name = "ultraLabel_UltraTimeZoneEditor";
			// 
			// ultraTabPageControl2
			// 
			this.ultraTabPageControl2.Controls.Add(this.splitContainer5);
			resources.ApplyResources(this.ultraTabPageControl2, "ultraTabPageControl2");
			this.ultraTabPageControl2.Name = "ultraTabPageControl2";
			// 
			// splitContainer5
			// 
			resources.ApplyResources(this.splitContainer5, "splitContainer5");
			this.splitContainer5.Name = "splitContainer5";
			// 
			// splitContainer5.Panel1
			// 
			this.splitContainer5.Panel1.Controls.Add(this.ultraPanel4);
			// 
			// splitContainer5.Panel2
			// 
			this.splitContainer5.Panel2.Controls.Add(this.splitContainer6);
			// 
			// ultraPanel4
			// 
			// 
			// ultraPanel4.ClientArea
			// 
			this.ultraPanel4.ClientArea.Controls.Add(this.ultraCheckEditor_RowFiltering);
			this.ultraPanel4.ClientArea.Controls.Add(this.ultraCheckEditor_SwitchToCardView);
			this.ultraPanel4.ClientArea.Controls.Add(this.ultraCheckEditor_RowSelectorEditTemplate);
			this.ultraPanel4.ClientArea.Controls.Add(this.ultraCheckEditor_EnableColumnSwapping);
			this.ultraPanel4.ClientArea.Controls.Add(this.ultraCheckEditor_ExpansionIndicator);
			this.ultraPanel4.ClientArea.Controls.Add(this.ultraCheckEditor_EnableFixedHeader);
			this.ultraPanel4.ClientArea.Controls.Add(this.ultraCheckEditor_EnableRowSelectors);
			this.ultraPanel4.ClientArea.Controls.Add(this.ultraCheckEditor_EnableHeaderCheckBox);
			this.ultraPanel4.ClientArea.Controls.Add(this.ultraCheckEditor_EnableFilterOperator);
			this.ultraPanel4.ClientArea.Controls.Add(this.ultraCheckEditor_EnableColumnChooser);
			resources.ApplyResources(this.ultraPanel4, "ultraPanel4");
			this.ultraPanel4.Name = "ultraPanel4";
			// 
			// ultraCheckEditor_RowFiltering
			// 
			resources.ApplyResources(this.ultraCheckEditor_RowFiltering, "ultraCheckEditor_RowFiltering");
			this.ultraCheckEditor_RowFiltering.BackColor = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_RowFiltering.BackColorInternal = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_RowFiltering.Name = "ultraCheckEditor_RowFiltering";
			this.ultraCheckEditor_RowFiltering.CheckedChanged += new System.EventHandler(this.UltraCheckEditorRowFilteringCheckedChanged);
			// 
			// ultraCheckEditor_SwitchToCardView
			// 
			resources.ApplyResources(this.ultraCheckEditor_SwitchToCardView, "ultraCheckEditor_SwitchToCardView");
			this.ultraCheckEditor_SwitchToCardView.BackColor = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_SwitchToCardView.BackColorInternal = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_SwitchToCardView.Name = "ultraCheckEditor_SwitchToCardView";
			this.ultraCheckEditor_SwitchToCardView.CheckedChanged += new System.EventHandler(this.UltraCheckEditorSwitchToCardViewCheckedChanged);
			// 
			// ultraCheckEditor_RowSelectorEditTemplate
			// 
			resources.ApplyResources(this.ultraCheckEditor_RowSelectorEditTemplate, "ultraCheckEditor_RowSelectorEditTemplate");
			this.ultraCheckEditor_RowSelectorEditTemplate.BackColor = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_RowSelectorEditTemplate.BackColorInternal = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_RowSelectorEditTemplate.Name = "ultraCheckEditor_RowSelectorEditTemplate";
			this.ultraCheckEditor_RowSelectorEditTemplate.CheckedChanged += new System.EventHandler(this.UltraCheckEditorRowSelectorEditTemplateCheckedChanged);
			// 
			// ultraCheckEditor_EnableColumnSwapping
			// 
			resources.ApplyResources(this.ultraCheckEditor_EnableColumnSwapping, "ultraCheckEditor_EnableColumnSwapping");
			this.ultraCheckEditor_EnableColumnSwapping.BackColor = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_EnableColumnSwapping.BackColorInternal = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_EnableColumnSwapping.Name = "ultraCheckEditor_EnableColumnSwapping";
			this.ultraCheckEditor_EnableColumnSwapping.CheckedChanged += new System.EventHandler(this.UltraCheckEditorEnableColumnSwappingCheckedChanged);
			// 
			// ultraCheckEditor_ExpansionIndicator
			// 
			resources.ApplyResources(this.ultraCheckEditor_ExpansionIndicator, "ultraCheckEditor_ExpansionIndicator");
			this.ultraCheckEditor_ExpansionIndicator.BackColor = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_ExpansionIndicator.BackColorInternal = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_ExpansionIndicator.Name = "ultraCheckEditor_ExpansionIndicator";
			this.ultraCheckEditor_ExpansionIndicator.CheckedChanged += new System.EventHandler(this.UltraCheckEditorExpansionIndicatorCheckedChanged);
			// 
			// ultraCheckEditor_EnableFixedHeader
			// 
			resources.ApplyResources(this.ultraCheckEditor_EnableFixedHeader, "ultraCheckEditor_EnableFixedHeader");
			this.ultraCheckEditor_EnableFixedHeader.BackColor = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_EnableFixedHeader.BackColorInternal = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_EnableFixedHeader.Name = "ultraCheckEditor_EnableFixedHeader";
			this.ultraCheckEditor_EnableFixedHeader.CheckedChanged += new System.EventHandler(this.UltraCheckEditorEnableFixedHeaderCheckedChanged);
			// 
			// ultraCheckEditor_EnableRowSelectors
			// 
			resources.ApplyResources(this.ultraCheckEditor_EnableRowSelectors, "ultraCheckEditor_EnableRowSelectors");
			this.ultraCheckEditor_EnableRowSelectors.BackColor = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_EnableRowSelectors.BackColorInternal = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_EnableRowSelectors.Checked = true;
			this.ultraCheckEditor_EnableRowSelectors.CheckState = System.Windows.Forms.CheckState.Checked;
			this.ultraCheckEditor_EnableRowSelectors.Name = "ultraCheckEditor_EnableRowSelectors";
			this.ultraCheckEditor_EnableRowSelectors.CheckedChanged += new System.EventHandler(this.UltraCheckEditorEnableRowSelectorsCheckedChanged);
			// 
			// ultraCheckEditor_EnableHeaderCheckBox
			// 
			resources.ApplyResources(this.ultraCheckEditor_EnableHeaderCheckBox, "ultraCheckEditor_EnableHeaderCheckBox");
			this.ultraCheckEditor_EnableHeaderCheckBox.BackColor = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_EnableHeaderCheckBox.BackColorInternal = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_EnableHeaderCheckBox.Name = "ultraCheckEditor_EnableHeaderCheckBox";
			this.ultraCheckEditor_EnableHeaderCheckBox.CheckedChanged += new System.EventHandler(this.UltraCheckEditorEnableHeaderCheckBoxCheckedChanged);
			// 
			// ultraCheckEditor_EnableFilterOperator
			// 
			resources.ApplyResources(this.ultraCheckEditor_EnableFilterOperator, "ultraCheckEditor_EnableFilterOperator");
			this.ultraCheckEditor_EnableFilterOperator.BackColor = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_EnableFilterOperator.BackColorInternal = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_EnableFilterOperator.Name = "ultraCheckEditor_EnableFilterOperator";
			this.ultraCheckEditor_EnableFilterOperator.CheckedChanged += new System.EventHandler(this.UltraCheckEditorEnableFilterOperatorCheckedChanged);
			// 
			// ultraCheckEditor_EnableColumnChooser
			// 
			resources.ApplyResources(this.ultraCheckEditor_EnableColumnChooser, "ultraCheckEditor_EnableColumnChooser");
			this.ultraCheckEditor_EnableColumnChooser.BackColor = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_EnableColumnChooser.BackColorInternal = System.Drawing.Color.Transparent;
			this.ultraCheckEditor_EnableColumnChooser.Name = "ultraCheckEditor_EnableColumnChooser";
			this.ultraCheckEditor_EnableColumnChooser.CheckedChanged += new System.EventHandler(this.UltraCheckEditorEnableColumnChooserCheckedChanged);
			// 
			// splitContainer6
			// 
			resources.ApplyResources(this.splitContainer6, "splitContainer6");
			this.splitContainer6.Name = "splitContainer6";
			// 
			// splitContainer6.Panel1
			// 
			this.splitContainer6.Panel1.Controls.Add(this.ultraLabel_EnableSummary);
			this.splitContainer6.Panel1.Controls.Add(this.ultraComboEditor_EnableSummary);
			this.splitContainer6.Panel1.Controls.Add(this.ultraLabel_CardViewStyle);
			this.splitContainer6.Panel1.Controls.Add(this.ultraComboEditor_SelectCardViewStyle);
			this.splitContainer6.Panel1.Controls.Add(this.ultraComboEditor_FixedRowIndicator);
			this.splitContainer6.Panel1.Controls.Add(this.ultraLabel_FixedRowIndicator);
			// 
			// splitContainer6.Panel2
			// 
			this.splitContainer6.Panel2.Controls.Add(this.ultraGrid1);
			// 
			// ultraLabel_EnableSummary
			// 
			resources.ApplyResources(this.ultraLabel_EnableSummary, "ultraLabel_EnableSummary");
			this.ultraLabel_EnableSummary.Name = "ultraLabel_EnableSummary";
			// 
			// ultraComboEditor_EnableSummary
			// 
			valueListItem2.DataValue = "Default";
			resources.ApplyResources(valueListItem2, "valueListItem2");
			valueListItem2.ForceApplyResources = "";
			valueListItem6.DataValue = "True";
			resources.ApplyResources(valueListItem6, "valueListItem6");
			valueListItem6.ForceApplyResources = "";
			valueListItem3.DataValue = "False";
			resources.ApplyResources(valueListItem3, "valueListItem3");
			valueListItem3.ForceApplyResources = "";
			valueListItem1.DataValue = "BasedOnDataType";
			resources.ApplyResources(valueListItem1, "valueListItem1");
			valueListItem1.ForceApplyResources = "";
			valueListItem4.DataValue = "SingleSummary";
			resources.ApplyResources(valueListItem4, "valueListItem4");
			valueListItem4.ForceApplyResources = "";
			valueListItem5.DataValue = "SingleSummaryBasedOnDataType";
			resources.ApplyResources(valueListItem5, "valueListItem5");
			valueListItem5.ForceApplyResources = "";
			this.ultraComboEditor_EnableSummary.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem2,
            valueListItem6,
            valueListItem3,
            valueListItem1,
            valueListItem4,
            valueListItem5});
			resources.ApplyResources(this.ultraComboEditor_EnableSummary, "ultraComboEditor_EnableSummary");
			this.ultraComboEditor_EnableSummary.Name = "ultraComboEditor_EnableSummary";
			this.ultraComboEditor_EnableSummary.ValueChanged += new System.EventHandler(this.UltraComboEditorEnableSummaryValueChanged);
			// 
			// ultraLabel_CardViewStyle
			// 
			resources.ApplyResources(this.ultraLabel_CardViewStyle, "ultraLabel_CardViewStyle");
			this.ultraLabel_CardViewStyle.Name = "ultraLabel_CardViewStyle";
			// 
			// ultraComboEditor_SelectCardViewStyle
			// 
			valueListItem10.DataValue = "MergedLabels";
			resources.ApplyResources(valueListItem10, "valueListItem10");
			valueListItem10.ForceApplyResources = "";
			valueListItem11.DataValue = "StandardLabels";
			resources.ApplyResources(valueListItem11, "valueListItem11");
			valueListItem11.ForceApplyResources = "";
			valueListItem12.DataValue = "VariableHeight";
			resources.ApplyResources(valueListItem12, "valueListItem12");
			valueListItem12.ForceApplyResources = "";
			valueListItem13.DataValue = "Compressed";
			resources.ApplyResources(valueListItem13, "valueListItem13");
			valueListItem13.ForceApplyResources = "";
			this.ultraComboEditor_SelectCardViewStyle.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem10,
            valueListItem11,
            valueListItem12,
            valueListItem13});
			resources.ApplyResources(this.ultraComboEditor_SelectCardViewStyle, "ultraComboEditor_SelectCardViewStyle");
			this.ultraComboEditor_SelectCardViewStyle.Name = "ultraComboEditor_SelectCardViewStyle";
			this.ultraComboEditor_SelectCardViewStyle.ValueChanged += new System.EventHandler(this.UltraComboEditorSelectCardViewStyleValueChanged);
			// 
			// ultraComboEditor_FixedRowIndicator
			// 
			valueListItem8.DataValue = "Default";
			resources.ApplyResources(valueListItem8, "valueListItem8");
			valueListItem8.ForceApplyResources = "";
			valueListItem9.DataValue = "None";
			resources.ApplyResources(valueListItem9, "valueListItem9");
			valueListItem9.ForceApplyResources = "";
			valueListItem7.DataValue = "Button";
			resources.ApplyResources(valueListItem7, "valueListItem7");
			valueListItem7.ForceApplyResources = "";
			this.ultraComboEditor_FixedRowIndicator.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem8,
            valueListItem9,
            valueListItem7});
			resources.ApplyResources(this.ultraComboEditor_FixedRowIndicator, "ultraComboEditor_FixedRowIndicator");
			this.ultraComboEditor_FixedRowIndicator.Name = "ultraComboEditor_FixedRowIndicator";
			this.ultraComboEditor_FixedRowIndicator.ValueChanged += new System.EventHandler(this.UltraComboEditorFixedRowIndicatorValueChanged);
			// 
			// ultraLabel_FixedRowIndicator
			// 
			resources.ApplyResources(this.ultraLabel_FixedRowIndicator, "ultraLabel_FixedRowIndicator");
			this.ultraLabel_FixedRowIndicator.Name = "ultraLabel_FixedRowIndicator";
			// 
			// ultraGrid1
			// 
			appearance13.BackColor = System.Drawing.SystemColors.Window;
			appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption;
			this.ultraGrid1.DisplayLayout.Appearance = appearance13;
			ultraGridColumn4.Header.VisiblePosition = 0;
			ultraGridColumn4.Width = 143;
			resources.ApplyResources(ultraGridColumn5, "ultraGridColumn5");
			ultraGridColumn5.Header.VisiblePosition = 1;
			ultraGridColumn5.Width = 165;
			ultraGridColumn5.ForceApplyResources = "";
			ultraGridColumn6.Header.VisiblePosition = 2;
			ultraGridColumn6.Width = 158;
			ultraGridBand1.Columns.AddRange(new object[] {
            ultraGridColumn4,
            ultraGridColumn5,
            ultraGridColumn6});
			this.ultraGrid1.DisplayLayout.BandsSerializer.Add(ultraGridBand1);
			this.ultraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
			this.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
			appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder;
			appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark;
			appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
			appearance14.BorderColor = System.Drawing.SystemColors.Window;
			this.ultraGrid1.DisplayLayout.GroupByBox.Appearance = appearance14;
			appearance15.ForeColor = System.Drawing.SystemColors.GrayText;
			this.ultraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = appearance15;
			this.ultraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
			appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight;
			appearance16.BackColor2 = System.Drawing.SystemColors.Control;
			appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical;
			appearance16.ForeColor = System.Drawing.SystemColors.GrayText;
			this.ultraGrid1.DisplayLayout.GroupByBox.PromptAppearance = appearance16;
			this.ultraGrid1.DisplayLayout.MaxColScrollRegions = 1;
			this.ultraGrid1.DisplayLayout.MaxRowScrollRegions = 1;
			appearance17.BackColor = System.Drawing.SystemColors.Window;
			appearance17.ForeColor = System.Drawing.SystemColors.ControlText;
			this.ultraGrid1.DisplayLayout.Override.ActiveCellAppearance = appearance17;
			appearance18.BackColor = System.Drawing.SystemColors.Highlight;
			appearance18.ForeColor = System.Drawing.SystemColors.HighlightText;
			this.ultraGrid1.DisplayLayout.Override.ActiveRowAppearance = appearance18;
			this.ultraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
			this.ultraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
			appearance19.BackColor = System.Drawing.SystemColors.Window;
			this.ultraGrid1.DisplayLayout.Override.CardAreaAppearance = appearance19;
			appearance20.BorderColor = System.Drawing.Color.Silver;
			appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
			this.ultraGrid1.DisplayLayout.Override.CellAppearance = appearance20;
			this.ultraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
			this.ultraGrid1.DisplayLayout.Override.CellPadding = 0;
			this.ultraGrid1.DisplayLayout.Override.DefaultColWidth = 220;
			appearance21.BackColor = System.Drawing.SystemColors.Control;
			appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark;
			appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
			appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical;
			appearance21.BorderColor = System.Drawing.SystemColors.Window;
			this.ultraGrid1.DisplayLayout.Override.GroupByRowAppearance = appearance21;
			this.ultraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
			this.ultraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
			appearance22.BackColor = System.Drawing.SystemColors.Window;
			appearance22.BorderColor = System.Drawing.Color.Silver;
			this.ultraGrid1.DisplayLayout.Override.RowAppearance = appearance22;
			appearance23.BackColor = System.Drawing.SystemColors.ControlLight;
			resources.ApplyResources(appearance23, "appearance23");
			this.ultraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = appearance23;
			this.ultraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
			this.ultraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
			this.ultraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
			resources.ApplyResources(this.ultraGrid1, "ultraGrid1");
			this.ultraGrid1.Name = "ultraGrid1";
			// 
			// splitContainer1
			// 
			resources.ApplyResources(this.splitContainer1, "splitContainer1");
			this.splitContainer1.Name = "splitContainer1";
			// 
			// splitContainer1.Panel1
			// 
			this.splitContainer1.Panel1.Controls.Add(this.splitContainer2);
			// 
			// splitContainer1.Panel2
			// 
			this.splitContainer1.Panel2.Controls.Add(this.ultraTabControl1);
			// 
			// splitContainer2
			// 
			resources.ApplyResources(this.splitContainer2, "splitContainer2");
			this.splitContainer2.Name = "splitContainer2";
			// 
			// splitContainer2.Panel1
			// 
			this.splitContainer2.Panel1.Controls.Add(this.ultraPanel2);
			// 
			// splitContainer2.Panel2
			// 
			this.splitContainer2.Panel2.Controls.Add(this.ultraPanel3);
			// 
			// ultraPanel2
			// 
			// 
			// ultraPanel2.ClientArea
			// 
			this.ultraPanel2.ClientArea.Controls.Add(this.btnEnableTouch);
			resources.ApplyResources(this.ultraPanel2, "ultraPanel2");
			this.ultraPanel2.Name = "ultraPanel2";
			// 
			// btnEnableTouch
			// 
			resources.ApplyResources(this.btnEnableTouch, "btnEnableTouch");
			this.btnEnableTouch.Name = "btnEnableTouch";
			this.btnEnableTouch.Click += new System.EventHandler(this.BtnEnableTouchClick);
			// 
			// ultraPanel3
			// 
			// 
			// ultraPanel3.ClientArea
			// 
			this.ultraPanel3.ClientArea.Controls.Add(this.ultraLabel_SampleDescription);
			resources.ApplyResources(this.ultraPanel3, "ultraPanel3");
			this.ultraPanel3.Name = "ultraPanel3";
			// 
			// ultraLabel_SampleDescription
			// 
			resources.ApplyResources(this.ultraLabel_SampleDescription, "ultraLabel_SampleDescription");
			this.ultraLabel_SampleDescription.Name = "ultraLabel_SampleDescription";
			// 
			// ultraTabControl1
			// 
			this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage1);
			this.ultraTabControl1.Controls.Add(this.ultraTabPageControl1);
			this.ultraTabControl1.Controls.Add(this.ultraTabPageControl2);
			resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
			this.ultraTabControl1.Name = "ultraTabControl1";
			this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage1;
			this.ultraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopRight;
			ultraTab3.TabPage = this.ultraTabPageControl1;
			resources.ApplyResources(ultraTab3, "ultraTab3");
			ultraTab3.ForceApplyResources = "";
			ultraTab4.TabPage = this.ultraTabPageControl2;
			resources.ApplyResources(ultraTab4, "ultraTab4");
			ultraTab4.ForceApplyResources = "";
			this.ultraTabControl1.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab3,
            ultraTab4});
			// 
			// ultraTabSharedControlsPage1
			// 
			resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
			this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
			// 
			// ultraTouchProvider1
			// 
			this.ultraTouchProvider1.ContainingControl = this;
			// 
			// TouchForm
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.splitContainer1);
			this.Name = "TouchForm";
			this.Load += new System.EventHandler(this.TouchFormLoad);
			this.ultraTabPageControl1.ResumeLayout(false);
			this.splitContainer3.Panel1.ResumeLayout(false);
			this.splitContainer3.Panel2.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.splitContainer3)).EndInit();
			this.splitContainer3.ResumeLayout(false);
			this.ultraPanel1.ClientArea.ResumeLayout(false);
			this.ultraPanel1.ClientArea.PerformLayout();
			this.ultraPanel1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_AddSpinButton)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_AddButtonRightLeft)).EndInit();
			this.splitContainer4.Panel1.ResumeLayout(false);
			this.splitContainer4.Panel1.PerformLayout();
			this.splitContainer4.Panel2.ResumeLayout(false);
			this.splitContainer4.Panel2.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.splitContainer4)).EndInit();
			this.splitContainer4.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraDateTimeEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCurrencyEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCombo)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraColorPicker)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCalendarCombo)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCalculatorDropDown)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTimeZoneEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTimeSpanEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTextEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraOptionSet)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraFontNameEditor)).EndInit();
			this.ultraTabPageControl2.ResumeLayout(false);
			this.splitContainer5.Panel1.ResumeLayout(false);
			this.splitContainer5.Panel2.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.splitContainer5)).EndInit();
			this.splitContainer5.ResumeLayout(false);
			this.ultraPanel4.ClientArea.ResumeLayout(false);
			this.ultraPanel4.ClientArea.PerformLayout();
			this.ultraPanel4.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_RowFiltering)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_SwitchToCardView)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_RowSelectorEditTemplate)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_EnableColumnSwapping)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_ExpansionIndicator)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_EnableFixedHeader)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_EnableRowSelectors)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_EnableHeaderCheckBox)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_EnableFilterOperator)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraCheckEditor_EnableColumnChooser)).EndInit();
			this.splitContainer6.Panel1.ResumeLayout(false);
			this.splitContainer6.Panel1.PerformLayout();
			this.splitContainer6.Panel2.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.splitContainer6)).EndInit();
			this.splitContainer6.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_EnableSummary)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_SelectCardViewStyle)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_FixedRowIndicator)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).EndInit();
			this.splitContainer1.Panel1.ResumeLayout(false);
			this.splitContainer1.Panel2.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).EndInit();
			this.splitContainer1.ResumeLayout(false);
			this.splitContainer2.Panel1.ResumeLayout(false);
			this.splitContainer2.Panel2.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.splitContainer2)).EndInit();
			this.splitContainer2.ResumeLayout(false);
			this.ultraPanel2.ClientArea.ResumeLayout(false);
			this.ultraPanel2.ResumeLayout(false);
			this.ultraPanel3.ClientArea.ResumeLayout(false);
			this.ultraPanel3.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
			this.ultraTabControl1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
			this.ResumeLayout(false);
		}

		#endregion

		private System.Windows.Forms.SplitContainer splitContainer1;
		private System.Windows.Forms.SplitContainer splitContainer2;
		private Infragistics.Win.Misc.UltraPanel ultraPanel2;
		private Infragistics.Win.Misc.UltraPanel ultraPanel3;
		private Infragistics.Win.UltraWinTabControl.UltraTabControl ultraTabControl1;
		private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl1;
		private System.Windows.Forms.SplitContainer splitContainer3;
		private System.Windows.Forms.SplitContainer splitContainer4;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl2;
		private System.Windows.Forms.SplitContainer splitContainer5;
		private System.Windows.Forms.SplitContainer splitContainer6;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_EnableSummary;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor_EnableSummary;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_CardViewStyle;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor_SelectCardViewStyle;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor_FixedRowIndicator;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_FixedRowIndicator;
		private Infragistics.Win.UltraWinGrid.UltraGrid ultraGrid1;
		private Infragistics.Win.UltraWinEditors.UltraDateTimeEditor ultraDateTimeEditor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraDateTimeEditor;
		private Infragistics.Win.UltraWinEditors.UltraCurrencyEditor ultraCurrencyEditor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraCurrencyEditor;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraComboEditor;
		private Infragistics.Win.UltraWinGrid.UltraCombo ultraCombo;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraCombo;
		private Infragistics.Win.UltraWinEditors.UltraColorPicker ultraColorPicker;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraColorPicker;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraCheckEditor;
		private Infragistics.Win.UltraWinSchedule.UltraCalendarCombo ultraCalendarCombo;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraCalendarCombo;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraCalculatorDropDown;
		private Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown ultraCalculatorDropDown;
		private Infragistics.Win.UltraWinEditors.UltraTimeZoneEditor ultraTimeZoneEditor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraFontNameEditor;
		private Infragistics.Win.UltraWinEditors.UltraTimeSpanEditor ultraTimeSpanEditor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraFormattedTextEditor;
		private Infragistics.Win.UltraWinEditors.UltraTextEditor ultraTextEditor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraMaskedEdit;
		private Infragistics.Win.UltraWinEditors.UltraOptionSet ultraOptionSet;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraNumericEditor;
		private Infragistics.Win.UltraWinEditors.UltraNumericEditor ultraNumericEditor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraOptionSet;
		private Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit ultraMaskedEdit;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraTextEditor;
		private Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor ultraFormattedTextEditor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraTimeSpanEditor;
		private Infragistics.Win.UltraWinEditors.UltraFontNameEditor ultraFontNameEditor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_UltraTimeZoneEditor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel_SampleDescription;
		private Infragistics.Win.Touch.UltraTouchProvider ultraTouchProvider1;
		private Infragistics.Win.Misc.UltraPanel ultraPanel1;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_AddSpinButton;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_AddButtonRightLeft;
		private Infragistics.Win.Misc.UltraPanel ultraPanel4;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_RowFiltering;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_SwitchToCardView;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_RowSelectorEditTemplate;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_EnableColumnSwapping;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_ExpansionIndicator;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_EnableFixedHeader;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_EnableRowSelectors;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_EnableHeaderCheckBox;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_EnableFilterOperator;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor ultraCheckEditor_EnableColumnChooser;
		private Infragistics.Win.Misc.UltraButton btnEnableTouch;
	}
}
