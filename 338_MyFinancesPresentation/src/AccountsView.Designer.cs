using System;
using System.ComponentModel;
using System.Windows.Forms;

using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinGrid;
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;

namespace MyFinances.Presentation
{
    partial class AccountsView
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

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

        #region Component Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(AccountsView));
            Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridBand ultraGridBand1 = new Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1);
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn1 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Description", -1, null, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Descending, false);
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn2 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Date");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn3 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Amount");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn4 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Category");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn5 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Balance");
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn22 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Description");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn21 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Date");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn23 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Amount");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn24 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Category");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn27 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Balance");
            Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
            Infragistics.UltraChart.Resources.Appearance.PaintElement paintElement1 = new Infragistics.UltraChart.Resources.Appearance.PaintElement();
            Infragistics.UltraChart.Resources.Appearance.PaintElement paintElement2 = new Infragistics.UltraChart.Resources.Appearance.PaintElement();
            Infragistics.UltraChart.Resources.Appearance.PaintElement paintElement3 = new Infragistics.UltraChart.Resources.Appearance.PaintElement();
            Infragistics.UltraChart.Resources.Appearance.PaintElement paintElement4 = new Infragistics.UltraChart.Resources.Appearance.PaintElement();
            Infragistics.UltraChart.Resources.Appearance.PaintElement paintElement5 = new Infragistics.UltraChart.Resources.Appearance.PaintElement();
            Infragistics.UltraChart.Resources.Appearance.PaintElement paintElement6 = new Infragistics.UltraChart.Resources.Appearance.PaintElement();
            Infragistics.UltraChart.Resources.Appearance.TreeMapChartAppearance treeMapChartAppearance1 = new Infragistics.UltraChart.Resources.Appearance.TreeMapChartAppearance();
            Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
            this.splitContainer = new System.Windows.Forms.SplitContainer();
            this.panel1Container = new Infragistics.Win.Misc.UltraGroupBox();
            this.panel2Container = new Infragistics.Win.Misc.UltraGroupBox();
            this.transactionsArea = new Infragistics.Win.Misc.UltraGroupBox();
            this.ultraLabel5 = new Infragistics.Win.Misc.UltraLabel();
            this.transactionsGrid = new Infragistics.Win.UltraWinGrid.UltraGrid();
            this.ultraDataSource1 = new Infragistics.Win.UltraWinDataSource.UltraDataSource(this.components);
            this.ultraGridRowEditTemplate = new Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate();
            this.editTransactionEditorArea = new Infragistics.Win.Misc.UltraGroupBox();
            this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraButton2 = new Infragistics.Win.Misc.UltraButton();
            this.ultraGridCellProxy1 = new Infragistics.Win.UltraWinGrid.UltraGridCellProxy();
            this.ultraButton1 = new Infragistics.Win.Misc.UltraButton();
            this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraGridCellProxy4 = new Infragistics.Win.UltraWinGrid.UltraGridCellProxy();
            this.ultraGridCellProxy2 = new Infragistics.Win.UltraWinGrid.UltraGridCellProxy();
            this.ultraLabel4 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel3 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraGridCellProxy3 = new Infragistics.Win.UltraWinGrid.UltraGridCellProxy();
            this.headerArea = new Infragistics.Win.Misc.UltraGroupBox();
            this.accountActivityHeader = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.netWorthArea = new Infragistics.Win.Misc.UltraGroupBox();
            this.netWorthChart = new Infragistics.Win.UltraWinChart.UltraChart();
            this.accountAnalysisArea = new Infragistics.Win.Misc.UltraGroupBox();
            this.accountAnalysisChart = new Infragistics.Win.UltraWinChart.UltraChart();
            this.netWorthChangeArea = new Infragistics.Win.Misc.UltraGroupBox();
            this.netWorthChangeFormattedLabel = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.backgroundPanel = new Infragistics.Win.Misc.UltraGroupBox();
            this.accountNavControl = new MyFinances.Presentation.AccountNavControl();
            this.headerGroupBox = new Infragistics.Win.Misc.UltraGroupBox();
            this.splitContainer.Panel1.SuspendLayout();
            this.splitContainer.Panel2.SuspendLayout();
            this.splitContainer.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panel1Container)).BeginInit();
            this.panel1Container.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.transactionsArea)).BeginInit();
            this.transactionsArea.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.transactionsGrid)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDataSource1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGridRowEditTemplate)).BeginInit();
            this.ultraGridRowEditTemplate.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.editTransactionEditorArea)).BeginInit();
            this.editTransactionEditorArea.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.headerArea)).BeginInit();
            this.headerArea.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panel2Container)).BeginInit();
            this.panel2Container.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.netWorthArea)).BeginInit();
            this.netWorthArea.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.netWorthChart)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.accountAnalysisArea)).BeginInit();
            this.accountAnalysisArea.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.accountAnalysisChart)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.netWorthChangeArea)).BeginInit();
            this.netWorthChangeArea.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.backgroundPanel)).BeginInit();
            this.backgroundPanel.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.headerGroupBox)).BeginInit();
            this.SuspendLayout();
            // 
            // backgroundPanel
            // 
            this.backgroundPanel.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded4;
            this.backgroundPanel.Controls.Add(this.ultraGridRowEditTemplate);
            this.backgroundPanel.Controls.Add(this.splitContainer);
            this.backgroundPanel.Controls.Add(this.accountNavControl);
            this.backgroundPanel.Controls.Add(this.headerGroupBox);
            resources.ApplyResources(this.backgroundPanel, "backgroundPanel");
            this.backgroundPanel.Name = "backgroundPanel";
            // 
            // splitContainer
            // 
            resources.ApplyResources(this.splitContainer, "splitContainer");
            this.splitContainer.Name = "splitContainer";
            // 
            // splitContainer.Panel1
            // 
            this.splitContainer.Panel1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(102)))), ((int)(((byte)(102)))), ((int)(((byte)(102)))));
            this.splitContainer.Panel1.Controls.Add(this.panel1Container);
            // 
            // splitContainer.Panel2
            // 
            this.splitContainer.Panel2.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(218)))), ((int)(((byte)(218)))), ((int)(((byte)(218)))));
            resources.ApplyResources(this.splitContainer.Panel2, "splitContainer.Panel2");
            this.splitContainer.Panel2.Controls.Add(this.panel2Container);
            // 
            // panel1Container
            // 
            this.panel1Container.Controls.Add(this.transactionsArea);
            this.panel1Container.Controls.Add(this.headerArea);
            resources.ApplyResources(this.panel1Container, "panel1Container");
            this.panel1Container.Name = "panel1Container";
            // 
            // panel2Container
            // 
            this.panel2Container.Controls.Add(this.netWorthArea);
            this.panel2Container.Controls.Add(this.accountAnalysisArea);
            this.panel2Container.Controls.Add(this.netWorthChangeArea);
            resources.ApplyResources(this.panel2Container, "panel2Container");
            this.panel2Container.Name = "panel2Container";
            this.panel2Container.StyleSetName = "RightPanel";
            // 
            // transactionsArea
            // 
            resources.ApplyResources(this.transactionsArea, "transactionsArea");
            this.transactionsArea.Controls.Add(this.ultraLabel5);
            this.transactionsArea.Controls.Add(this.transactionsGrid);
            this.transactionsArea.Name = "transactionsArea";
            this.transactionsArea.StyleSetName = "Transactions";
            this.transactionsArea.WrapText = false;
            // 
            // ultraLabel5
            // 
            appearance15.BackColor = System.Drawing.Color.Transparent;
            appearance15.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(appearance15.FontData, "appearance15.FontData");
            resources.ApplyResources(appearance15, "appearance15");
            appearance15.ForceApplyResources = "FontData|";
            this.ultraLabel5.Appearance = appearance15;
            resources.ApplyResources(this.ultraLabel5, "ultraLabel5");
            this.ultraLabel5.Name = "ultraLabel5";
            this.ultraLabel5.Tag = "Description";
            // 
            // transactionsGrid
            // 
            resources.ApplyResources(this.transactionsGrid, "transactionsGrid");
            this.transactionsGrid.DataSource = this.ultraDataSource1;
            appearance4.BackColor = System.Drawing.SystemColors.Window;
            appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption;
            resources.ApplyResources(appearance4.FontData, "appearance4.FontData");
            resources.ApplyResources(appearance4, "appearance4");
            appearance4.ForceApplyResources = "FontData|";
            this.transactionsGrid.DisplayLayout.Appearance = appearance4;
            this.transactionsGrid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns;
            ultraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append;
            ultraGridColumn1.Header.VisiblePosition = 0;
            ultraGridColumn1.Width = 106;
            ultraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append;
            ultraGridColumn2.Header.VisiblePosition = 1;
            ultraGridColumn2.Width = 101;
            ultraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append;
            ultraGridColumn3.Header.VisiblePosition = 2;
            ultraGridColumn3.Width = 89;
            ultraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append;
            ultraGridColumn4.Header.VisiblePosition = 3;
            ultraGridColumn4.Width = 108;
            ultraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append;
            ultraGridColumn5.Header.VisiblePosition = 4;
            ultraGridColumn5.Width = 87;
            ultraGridBand1.Columns.AddRange(new object[] {
            ultraGridColumn1,
            ultraGridColumn2,
            ultraGridColumn3,
            ultraGridColumn4,
            ultraGridColumn5});
            ultraGridBand1.RowEditTemplate = this.ultraGridRowEditTemplate;
            this.transactionsGrid.DisplayLayout.BandsSerializer.Add(ultraGridBand1);
            this.transactionsGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.transactionsGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
            appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder;
            appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance1.BorderColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(appearance1.FontData, "appearance1.FontData");
            resources.ApplyResources(appearance1, "appearance1");
            appearance1.ForceApplyResources = "FontData|";
            this.transactionsGrid.DisplayLayout.GroupByBox.Appearance = appearance1;
            appearance2.ForeColor = System.Drawing.SystemColors.GrayText;
            resources.ApplyResources(appearance2.FontData, "appearance2.FontData");
            resources.ApplyResources(appearance2, "appearance2");
            appearance2.ForceApplyResources = "FontData|";
            this.transactionsGrid.DisplayLayout.GroupByBox.BandLabelAppearance = appearance2;
            this.transactionsGrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.transactionsGrid.DisplayLayout.GroupByBox.Hidden = true;
            appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight;
            appearance3.BackColor2 = System.Drawing.SystemColors.Control;
            appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance3.ForeColor = System.Drawing.SystemColors.GrayText;
            resources.ApplyResources(appearance3.FontData, "appearance3.FontData");
            resources.ApplyResources(appearance3, "appearance3");
            appearance3.ForceApplyResources = "FontData|";
            this.transactionsGrid.DisplayLayout.GroupByBox.PromptAppearance = appearance3;
            this.transactionsGrid.DisplayLayout.MaxColScrollRegions = 1;
            this.transactionsGrid.DisplayLayout.MaxRowScrollRegions = 1;
            appearance12.BackColor = System.Drawing.SystemColors.Window;
            appearance12.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(appearance12.FontData, "appearance12.FontData");
            resources.ApplyResources(appearance12, "appearance12");
            appearance12.ForceApplyResources = "FontData|";
            this.transactionsGrid.DisplayLayout.Override.ActiveCellAppearance = appearance12;
            appearance7.BackColor = System.Drawing.SystemColors.Highlight;
            appearance7.ForeColor = System.Drawing.SystemColors.HighlightText;
            resources.ApplyResources(appearance7.FontData, "appearance7.FontData");
            resources.ApplyResources(appearance7, "appearance7");
            appearance7.ForceApplyResources = "FontData|";
            this.transactionsGrid.DisplayLayout.Override.ActiveRowAppearance = appearance7;
            this.transactionsGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes;
            this.transactionsGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False;
            this.transactionsGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True;
            this.transactionsGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.transactionsGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
            appearance6.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(appearance6.FontData, "appearance6.FontData");
            resources.ApplyResources(appearance6, "appearance6");
            appearance6.ForceApplyResources = "FontData|";
            this.transactionsGrid.DisplayLayout.Override.CardAreaAppearance = appearance6;
            appearance5.BorderColor = System.Drawing.Color.Silver;
            appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
            resources.ApplyResources(appearance5.FontData, "appearance5.FontData");
            resources.ApplyResources(appearance5, "appearance5");
            appearance5.ForceApplyResources = "FontData|";
            this.transactionsGrid.DisplayLayout.Override.CellAppearance = appearance5;
            this.transactionsGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
            this.transactionsGrid.DisplayLayout.Override.CellPadding = 0;
            appearance9.BackColor = System.Drawing.SystemColors.Control;
            appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance9.BorderColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(appearance9.FontData, "appearance9.FontData");
            resources.ApplyResources(appearance9, "appearance9");
            appearance9.ForceApplyResources = "FontData|";
            this.transactionsGrid.DisplayLayout.Override.GroupByRowAppearance = appearance9;
            resources.ApplyResources(appearance11, "appearance11");
            resources.ApplyResources(appearance11.FontData, "appearance11.FontData");
            appearance11.ForceApplyResources = "FontData|";
            this.transactionsGrid.DisplayLayout.Override.HeaderAppearance = appearance11;
            this.transactionsGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            this.transactionsGrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
            appearance10.BackColor = System.Drawing.SystemColors.Window;
            appearance10.BorderColor = System.Drawing.Color.Silver;
            resources.ApplyResources(appearance10.FontData, "appearance10.FontData");
            resources.ApplyResources(appearance10, "appearance10");
            appearance10.ForceApplyResources = "FontData|";
            this.transactionsGrid.DisplayLayout.Override.RowAppearance = appearance10;
            this.transactionsGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
            appearance8.BackColor = System.Drawing.SystemColors.ControlLight;
            resources.ApplyResources(appearance8.FontData, "appearance8.FontData");
            resources.ApplyResources(appearance8, "appearance8");
            appearance8.ForceApplyResources = "FontData|";
            this.transactionsGrid.DisplayLayout.Override.TemplateAddRowAppearance = appearance8;
            this.transactionsGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.transactionsGrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.transactionsGrid.Name = "transactionsGrid";
            this.transactionsGrid.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.transactionsGrid_InitializeLayout);
            this.transactionsGrid.BeforeRowEditTemplateDisplayed += new Infragistics.Win.UltraWinGrid.BeforeRowEditTemplateDisplayedEventHandler(this.transactionsGrid_BeforeRowEditTemplateDisplayed);
            this.transactionsGrid.BeforeRowEditTemplateClosed += new Infragistics.Win.UltraWinGrid.BeforeRowEditTemplateClosedEventHandler(this.transactionsGrid_BeforeRowEditTemplateClosed);
            this.transactionsGrid.AfterRowEditTemplateClosed += new Infragistics.Win.UltraWinGrid.AfterRowEditTemplateClosedEventHandler(this.transactionsGrid_AfterRowEditTemplateClosed);
            // 
            // ultraDataSource1
            // 
            ultraDataColumn21.DataType = typeof(DateTime);
            ultraDataColumn23.DataType = typeof(double);
            ultraDataColumn27.DataType = typeof(double);
            this.ultraDataSource1.Band.Columns.AddRange(new object[] {
            ultraDataColumn22,
            ultraDataColumn21,
            ultraDataColumn23,
            ultraDataColumn24,
            ultraDataColumn27});
            // 
            // ultraGridRowEditTemplate
            // 
            resources.ApplyResources(this.ultraGridRowEditTemplate, "ultraGridRowEditTemplate");
            this.ultraGridRowEditTemplate.BandHierarchyLevel = 0;
            this.ultraGridRowEditTemplate.BandKey = "Band 0";
            this.ultraGridRowEditTemplate.ColumnData.AddRange(new Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData[] {
            new Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Description", typeof(string), "Band 0", 0),
            new Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Date", typeof(System.DateTime), "Band 0", 0),
            new Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Amount", typeof(double), "Band 0", 0),
            new Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Category", typeof(string), "Band 0", 0),
            new Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate.ColumnDescriptorData("Balance", typeof(double), "Band 0", 0)});
            this.ultraGridRowEditTemplate.Controls.Add(this.editTransactionEditorArea);
            this.ultraGridRowEditTemplate.DialogSettings.AcceptButton = this.ultraButton1;
            this.ultraGridRowEditTemplate.DialogSettings.CancelButton = this.ultraButton2;
            this.ultraGridRowEditTemplate.Name = "ultraGridRowEditTemplate";
            // 
            // editTransactionEditorArea
            // 
            this.editTransactionEditorArea.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded4;
            this.editTransactionEditorArea.Controls.Add(this.ultraLabel1);
            this.editTransactionEditorArea.Controls.Add(this.ultraButton2);
            this.editTransactionEditorArea.Controls.Add(this.ultraGridCellProxy1);
            this.editTransactionEditorArea.Controls.Add(this.ultraButton1);
            this.editTransactionEditorArea.Controls.Add(this.ultraLabel2);
            this.editTransactionEditorArea.Controls.Add(this.ultraGridCellProxy4);
            this.editTransactionEditorArea.Controls.Add(this.ultraGridCellProxy2);
            this.editTransactionEditorArea.Controls.Add(this.ultraLabel4);
            this.editTransactionEditorArea.Controls.Add(this.ultraLabel3);
            this.editTransactionEditorArea.Controls.Add(this.ultraGridCellProxy3);
            resources.ApplyResources(this.editTransactionEditorArea, "editTransactionEditorArea");
            this.editTransactionEditorArea.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.editTransactionEditorArea.Name = "editTransactionEditorArea";
            this.editTransactionEditorArea.StyleSetName = "EditTransaction";
            this.editTransactionEditorArea.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007;
            // 
            // ultraLabel1
            // 
            appearance19.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(appearance19.FontData, "appearance19.FontData");
            resources.ApplyResources(appearance19, "appearance19");
            appearance19.ForceApplyResources = "FontData|";
            this.ultraLabel1.Appearance = appearance19;
            resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
            this.ultraLabel1.Name = "ultraLabel1";
            this.ultraLabel1.Tag = "Description";
            // 
            // ultraButton2
            // 
            resources.ApplyResources(this.ultraButton2, "ultraButton2");
            this.ultraButton2.Name = "ultraButton2";
            this.ultraButton2.Click += new System.EventHandler(this.ultraButton2_Click);
            // 
            // ultraGridCellProxy1
            // 
            resources.ApplyResources(this.ultraGridCellProxy1, "ultraGridCellProxy1");
            this.ultraGridCellProxy1.ColumnKey = "Description";
            this.ultraGridCellProxy1.Name = "ultraGridCellProxy1";
            this.ultraGridCellProxy1.UseGridAppearances = false;
            // 
            // ultraButton1
            // 
            resources.ApplyResources(this.ultraButton1, "ultraButton1");
            this.ultraButton1.Name = "ultraButton1";
            this.ultraButton1.Click += new System.EventHandler(this.ultraButton1_Click);
            // 
            // ultraLabel2
            // 
            appearance16.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(appearance16.FontData, "appearance16.FontData");
            resources.ApplyResources(appearance16, "appearance16");
            appearance16.ForceApplyResources = "FontData|";
            this.ultraLabel2.Appearance = appearance16;
            resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
            this.ultraLabel2.Name = "ultraLabel2";
            this.ultraLabel2.Tag = "Date";
            // 
            // ultraGridCellProxy4
            // 
            resources.ApplyResources(this.ultraGridCellProxy4, "ultraGridCellProxy4");
            this.ultraGridCellProxy4.ColumnKey = "Category";
            this.ultraGridCellProxy4.Name = "ultraGridCellProxy4";
            this.ultraGridCellProxy4.UseGridAppearances = false;
            // 
            // ultraGridCellProxy2
            // 
            this.ultraGridCellProxy2.ColumnKey = "Date";
            resources.ApplyResources(this.ultraGridCellProxy2, "ultraGridCellProxy2");
            this.ultraGridCellProxy2.Name = "ultraGridCellProxy2";
            this.ultraGridCellProxy2.UseGridAppearances = false;
            // 
            // ultraLabel4
            // 
            resources.ApplyResources(this.ultraLabel4, "ultraLabel4");
            appearance18.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(appearance18.FontData, "appearance18.FontData");
            resources.ApplyResources(appearance18, "appearance18");
            appearance18.ForceApplyResources = "FontData|";
            this.ultraLabel4.Appearance = appearance18;
            this.ultraLabel4.Name = "ultraLabel4";
            this.ultraLabel4.Tag = "Category";
            // 
            // ultraLabel3
            // 
            resources.ApplyResources(this.ultraLabel3, "ultraLabel3");
            appearance17.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(appearance17.FontData, "appearance17.FontData");
            resources.ApplyResources(appearance17, "appearance17");
            appearance17.ForceApplyResources = "FontData|";
            this.ultraLabel3.Appearance = appearance17;
            this.ultraLabel3.Name = "ultraLabel3";
            this.ultraLabel3.Tag = "Amount";
            // 
            // ultraGridCellProxy3
            // 
            resources.ApplyResources(this.ultraGridCellProxy3, "ultraGridCellProxy3");
            this.ultraGridCellProxy3.ColumnKey = "Amount";
            this.ultraGridCellProxy3.Name = "ultraGridCellProxy3";
            this.ultraGridCellProxy3.UseGridAppearances = false;
            // 
            // headerArea
            // 
            resources.ApplyResources(this.headerArea, "headerArea");
            this.headerArea.Controls.Add(this.accountActivityHeader);
            this.headerArea.Name = "headerArea";
            this.headerArea.StyleSetName = "AccountActivity";
            // 
            // accountActivityHeader
            // 
            resources.ApplyResources(appearance14, "appearance14");
            resources.ApplyResources(appearance14.FontData, "appearance14.FontData");
            appearance14.ForceApplyResources = "FontData|";
            this.accountActivityHeader.Appearance = appearance14;
            resources.ApplyResources(this.accountActivityHeader, "accountActivityHeader");
            this.accountActivityHeader.Name = "accountActivityHeader";
            this.accountActivityHeader.Padding = new System.Drawing.Size(15, 8);
            this.accountActivityHeader.StyleSetName = "AccountActivity";
            this.accountActivityHeader.TabStop = true;
            // 
            // netWorthArea
            // 
            resources.ApplyResources(this.netWorthArea, "netWorthArea");
            this.netWorthArea.Controls.Add(this.netWorthChart);
            this.netWorthArea.Name = "netWorthArea";
            this.netWorthArea.StyleSetName = "NetWorth";
            this.netWorthArea.WrapText = false;
            // 
            // netWorthChart
            // 
            this.netWorthChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart;
            // 
            // Axis X
            // 
            this.netWorthChart.Axis.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(248)))), ((int)(((byte)(220)))));
            paintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None;
            paintElement1.Fill = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(248)))), ((int)(((byte)(220)))));
            this.netWorthChart.Axis.PE = paintElement1;
            this.netWorthChart.Axis.X.Extent = 28;
            this.netWorthChart.Axis.X.Labels.Font = new System.Drawing.Font("Verdana", 7F);
            this.netWorthChart.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray;
            this.netWorthChart.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.netWorthChart.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>";
            this.netWorthChart.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.netWorthChart.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal;
            this.netWorthChart.Axis.X.Labels.SeriesLabels.Font = new System.Drawing.Font("Verdana", 7F);
            this.netWorthChart.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray;
            this.netWorthChart.Axis.X.Labels.SeriesLabels.FormatString = "";
            this.netWorthChart.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.netWorthChart.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.netWorthChart.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal;
            this.netWorthChart.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.netWorthChart.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.netWorthChart.Axis.X.LineThickness = 1;
            this.netWorthChart.Axis.X.MajorGridLines.AlphaLevel = ((byte)(255));
            this.netWorthChart.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.netWorthChart.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.netWorthChart.Axis.X.MajorGridLines.Visible = true;
            this.netWorthChart.Axis.X.Margin.Near.Value = 1.2048192771084338D;
            this.netWorthChart.Axis.X.MinorGridLines.AlphaLevel = ((byte)(255));
            this.netWorthChart.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.netWorthChart.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.netWorthChart.Axis.X.MinorGridLines.Visible = false;
            this.netWorthChart.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.netWorthChart.Axis.X.Visible = true;
            // 
            // Axis X2
            // 
            this.netWorthChart.Axis.X2.Labels.Font = new System.Drawing.Font("Verdana", 7F);
            this.netWorthChart.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray;
            this.netWorthChart.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far;
            this.netWorthChart.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>";
            this.netWorthChart.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.netWorthChart.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal;
            this.netWorthChart.Axis.X2.Labels.SeriesLabels.Font = new System.Drawing.Font("Verdana", 7F);
            this.netWorthChart.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray;
            this.netWorthChart.Axis.X2.Labels.SeriesLabels.FormatString = "";
            this.netWorthChart.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far;
            this.netWorthChart.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.netWorthChart.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal;
            this.netWorthChart.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.netWorthChart.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.netWorthChart.Axis.X2.LineThickness = 1;
            this.netWorthChart.Axis.X2.MajorGridLines.AlphaLevel = ((byte)(255));
            this.netWorthChart.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.netWorthChart.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.netWorthChart.Axis.X2.MajorGridLines.Visible = true;
            this.netWorthChart.Axis.X2.MinorGridLines.AlphaLevel = ((byte)(255));
            this.netWorthChart.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.netWorthChart.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.netWorthChart.Axis.X2.MinorGridLines.Visible = false;
            this.netWorthChart.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.netWorthChart.Axis.X2.Visible = false;
            // 
            // Axis Y
            // 
            this.netWorthChart.Axis.Y.Extent = 10;
            this.netWorthChart.Axis.Y.Labels.Font = new System.Drawing.Font("Verdana", 7F);
            this.netWorthChart.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray;
            this.netWorthChart.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far;
            this.netWorthChart.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>";
            this.netWorthChart.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.netWorthChart.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.netWorthChart.Axis.Y.Labels.SeriesLabels.Font = new System.Drawing.Font("Verdana", 7F);
            this.netWorthChart.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray;
            this.netWorthChart.Axis.Y.Labels.SeriesLabels.FormatString = "";
            this.netWorthChart.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far;
            this.netWorthChart.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.netWorthChart.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.netWorthChart.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.netWorthChart.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.netWorthChart.Axis.Y.LineThickness = 1;
            this.netWorthChart.Axis.Y.MajorGridLines.AlphaLevel = ((byte)(255));
            this.netWorthChart.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.netWorthChart.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.netWorthChart.Axis.Y.MajorGridLines.Visible = true;
            this.netWorthChart.Axis.Y.MinorGridLines.AlphaLevel = ((byte)(255));
            this.netWorthChart.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.netWorthChart.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.netWorthChart.Axis.Y.MinorGridLines.Visible = false;
            this.netWorthChart.Axis.Y.TickmarkInterval = 50D;
            this.netWorthChart.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.netWorthChart.Axis.Y.Visible = true;
            // 
            // Axis Y2
            // 
            this.netWorthChart.Axis.Y2.Labels.Font = new System.Drawing.Font("Verdana", 7F);
            this.netWorthChart.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray;
            this.netWorthChart.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.netWorthChart.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>";
            this.netWorthChart.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.netWorthChart.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.netWorthChart.Axis.Y2.Labels.SeriesLabels.Font = new System.Drawing.Font("Verdana", 7F);
            this.netWorthChart.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray;
            this.netWorthChart.Axis.Y2.Labels.SeriesLabels.FormatString = "";
            this.netWorthChart.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.netWorthChart.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.netWorthChart.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.netWorthChart.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.netWorthChart.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.netWorthChart.Axis.Y2.LineThickness = 1;
            this.netWorthChart.Axis.Y2.MajorGridLines.AlphaLevel = ((byte)(255));
            this.netWorthChart.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.netWorthChart.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.netWorthChart.Axis.Y2.MajorGridLines.Visible = true;
            this.netWorthChart.Axis.Y2.MinorGridLines.AlphaLevel = ((byte)(255));
            this.netWorthChart.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.netWorthChart.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.netWorthChart.Axis.Y2.MinorGridLines.Visible = false;
            this.netWorthChart.Axis.Y2.TickmarkInterval = 50D;
            this.netWorthChart.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.netWorthChart.Axis.Y2.Visible = false;
            // 
            // Axis Z
            // 
            this.netWorthChart.Axis.Z.Labels.Font = new System.Drawing.Font("Verdana", 7F);
            this.netWorthChart.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray;
            this.netWorthChart.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.netWorthChart.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>";
            this.netWorthChart.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.netWorthChart.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.netWorthChart.Axis.Z.Labels.SeriesLabels.Font = new System.Drawing.Font("Verdana", 7F);
            this.netWorthChart.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray;
            this.netWorthChart.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.netWorthChart.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.netWorthChart.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.netWorthChart.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.netWorthChart.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.netWorthChart.Axis.Z.LineThickness = 1;
            this.netWorthChart.Axis.Z.MajorGridLines.AlphaLevel = ((byte)(255));
            this.netWorthChart.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.netWorthChart.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.netWorthChart.Axis.Z.MajorGridLines.Visible = true;
            this.netWorthChart.Axis.Z.MinorGridLines.AlphaLevel = ((byte)(255));
            this.netWorthChart.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.netWorthChart.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.netWorthChart.Axis.Z.MinorGridLines.Visible = false;
            this.netWorthChart.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.netWorthChart.Axis.Z.Visible = false;
            // 
            // Axis Z2
            // 
            this.netWorthChart.Axis.Z2.Labels.Font = new System.Drawing.Font("Verdana", 7F);
            this.netWorthChart.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray;
            this.netWorthChart.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.netWorthChart.Axis.Z2.Labels.ItemFormatString = "";
            this.netWorthChart.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.netWorthChart.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.netWorthChart.Axis.Z2.Labels.SeriesLabels.Font = new System.Drawing.Font("Verdana", 7F);
            this.netWorthChart.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray;
            this.netWorthChart.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.netWorthChart.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.netWorthChart.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.netWorthChart.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.netWorthChart.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.netWorthChart.Axis.Z2.LineThickness = 1;
            this.netWorthChart.Axis.Z2.MajorGridLines.AlphaLevel = ((byte)(255));
            this.netWorthChart.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.netWorthChart.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.netWorthChart.Axis.Z2.MajorGridLines.Visible = true;
            this.netWorthChart.Axis.Z2.MinorGridLines.AlphaLevel = ((byte)(255));
            this.netWorthChart.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.netWorthChart.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.netWorthChart.Axis.Z2.MinorGridLines.Visible = false;
            this.netWorthChart.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.netWorthChart.Axis.Z2.Visible = false;
            resources.ApplyResources(this.netWorthChart, "netWorthChart");
            this.netWorthChart.ColorModel.AlphaLevel = ((byte)(150));
            this.netWorthChart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.PyramidLinear;
            paintElement2.Fill = System.Drawing.Color.FromArgb(((int)(((byte)(82)))), ((int)(((byte)(163)))), ((int)(((byte)(191)))));
            paintElement2.StrokeWidth = 2;
            this.netWorthChart.ColorModel.Skin.PEs.AddRange(new Infragistics.UltraChart.Resources.Appearance.PaintElement[] {
            paintElement2});
            this.netWorthChart.Name = "netWorthChart";
            this.netWorthChart.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray;
            this.netWorthChart.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray;
            // 
            // accountAnalysisArea
            // 
            resources.ApplyResources(this.accountAnalysisArea, "accountAnalysisArea");
            this.accountAnalysisArea.Controls.Add(this.accountAnalysisChart);
            this.accountAnalysisArea.Name = "accountAnalysisArea";
            this.accountAnalysisArea.StyleSetName = "AccountAnalysisChart";
            this.accountAnalysisArea.WrapText = false;
            // 
            // accountAnalysisChart
            // 
            this.accountAnalysisChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.TreeMap;
            // 
            // Axis X
            // 
            this.accountAnalysisChart.Axis.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(248)))), ((int)(((byte)(220)))));
            paintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None;
            paintElement3.Fill = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(248)))), ((int)(((byte)(220)))));
            this.accountAnalysisChart.Axis.PE = paintElement3;
            this.accountAnalysisChart.Axis.X.Extent = 28;
            this.accountAnalysisChart.Axis.X.Labels.Font = new System.Drawing.Font("Verdana", 7F);
            this.accountAnalysisChart.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray;
            this.accountAnalysisChart.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.accountAnalysisChart.Axis.X.Labels.ItemFormatString = "";
            this.accountAnalysisChart.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.accountAnalysisChart.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.accountAnalysisChart.Axis.X.Labels.SeriesLabels.Font = new System.Drawing.Font("Verdana", 7F);
            this.accountAnalysisChart.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray;
            this.accountAnalysisChart.Axis.X.Labels.SeriesLabels.FormatString = "";
            this.accountAnalysisChart.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.accountAnalysisChart.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.accountAnalysisChart.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.accountAnalysisChart.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.accountAnalysisChart.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.accountAnalysisChart.Axis.X.LineThickness = 1;
            this.accountAnalysisChart.Axis.X.MajorGridLines.AlphaLevel = ((byte)(255));
            this.accountAnalysisChart.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.accountAnalysisChart.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.accountAnalysisChart.Axis.X.MajorGridLines.Visible = true;
            this.accountAnalysisChart.Axis.X.Margin.Near.Value = 1.2048192771084338D;
            this.accountAnalysisChart.Axis.X.MinorGridLines.AlphaLevel = ((byte)(255));
            this.accountAnalysisChart.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.accountAnalysisChart.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.accountAnalysisChart.Axis.X.MinorGridLines.Visible = false;
            this.accountAnalysisChart.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.accountAnalysisChart.Axis.X.Visible = false;
            // 
            // Axis X2
            // 
            this.accountAnalysisChart.Axis.X2.Labels.Font = new System.Drawing.Font("Verdana", 7F);
            this.accountAnalysisChart.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray;
            this.accountAnalysisChart.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.accountAnalysisChart.Axis.X2.Labels.ItemFormatString = "";
            this.accountAnalysisChart.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.accountAnalysisChart.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.accountAnalysisChart.Axis.X2.Labels.SeriesLabels.Font = new System.Drawing.Font("Verdana", 7F);
            this.accountAnalysisChart.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray;
            this.accountAnalysisChart.Axis.X2.Labels.SeriesLabels.FormatString = "";
            this.accountAnalysisChart.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.accountAnalysisChart.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.accountAnalysisChart.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.accountAnalysisChart.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.accountAnalysisChart.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.accountAnalysisChart.Axis.X2.LineThickness = 1;
            this.accountAnalysisChart.Axis.X2.MajorGridLines.AlphaLevel = ((byte)(255));
            this.accountAnalysisChart.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.accountAnalysisChart.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.accountAnalysisChart.Axis.X2.MajorGridLines.Visible = true;
            this.accountAnalysisChart.Axis.X2.MinorGridLines.AlphaLevel = ((byte)(255));
            this.accountAnalysisChart.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.accountAnalysisChart.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.accountAnalysisChart.Axis.X2.MinorGridLines.Visible = false;
            this.accountAnalysisChart.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.accountAnalysisChart.Axis.X2.Visible = false;
            // 
            // Axis Y
            // 
            this.accountAnalysisChart.Axis.Y.Extent = 10;
            this.accountAnalysisChart.Axis.Y.Labels.Font = new System.Drawing.Font("Verdana", 7F);
            this.accountAnalysisChart.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray;
            this.accountAnalysisChart.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.accountAnalysisChart.Axis.Y.Labels.ItemFormatString = "";
            this.accountAnalysisChart.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.accountAnalysisChart.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.accountAnalysisChart.Axis.Y.Labels.SeriesLabels.Font = new System.Drawing.Font("Verdana", 7F);
            this.accountAnalysisChart.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray;
            this.accountAnalysisChart.Axis.Y.Labels.SeriesLabels.FormatString = "";
            this.accountAnalysisChart.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.accountAnalysisChart.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.accountAnalysisChart.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.accountAnalysisChart.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.accountAnalysisChart.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.accountAnalysisChart.Axis.Y.LineThickness = 1;
            this.accountAnalysisChart.Axis.Y.MajorGridLines.AlphaLevel = ((byte)(255));
            this.accountAnalysisChart.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.accountAnalysisChart.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.accountAnalysisChart.Axis.Y.MajorGridLines.Visible = true;
            this.accountAnalysisChart.Axis.Y.MinorGridLines.AlphaLevel = ((byte)(255));
            this.accountAnalysisChart.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.accountAnalysisChart.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.accountAnalysisChart.Axis.Y.MinorGridLines.Visible = false;
            this.accountAnalysisChart.Axis.Y.TickmarkInterval = 50D;
            this.accountAnalysisChart.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.accountAnalysisChart.Axis.Y.Visible = false;
            // 
            // Axis Y2
            // 
            this.accountAnalysisChart.Axis.Y2.Labels.Font = new System.Drawing.Font("Verdana", 7F);
            this.accountAnalysisChart.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray;
            this.accountAnalysisChart.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.accountAnalysisChart.Axis.Y2.Labels.ItemFormatString = "";
            this.accountAnalysisChart.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.accountAnalysisChart.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.accountAnalysisChart.Axis.Y2.Labels.SeriesLabels.Font = new System.Drawing.Font("Verdana", 7F);
            this.accountAnalysisChart.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray;
            this.accountAnalysisChart.Axis.Y2.Labels.SeriesLabels.FormatString = "";
            this.accountAnalysisChart.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.accountAnalysisChart.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.accountAnalysisChart.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.accountAnalysisChart.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.accountAnalysisChart.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.accountAnalysisChart.Axis.Y2.LineThickness = 1;
            this.accountAnalysisChart.Axis.Y2.MajorGridLines.AlphaLevel = ((byte)(255));
            this.accountAnalysisChart.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.accountAnalysisChart.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.accountAnalysisChart.Axis.Y2.MajorGridLines.Visible = true;
            this.accountAnalysisChart.Axis.Y2.MinorGridLines.AlphaLevel = ((byte)(255));
            this.accountAnalysisChart.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.accountAnalysisChart.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.accountAnalysisChart.Axis.Y2.MinorGridLines.Visible = false;
            this.accountAnalysisChart.Axis.Y2.TickmarkInterval = 50D;
            this.accountAnalysisChart.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.accountAnalysisChart.Axis.Y2.Visible = false;
            // 
            // Axis Z
            // 
            this.accountAnalysisChart.Axis.Z.Labels.Font = new System.Drawing.Font("Verdana", 7F);
            this.accountAnalysisChart.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray;
            this.accountAnalysisChart.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.accountAnalysisChart.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>";
            this.accountAnalysisChart.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.accountAnalysisChart.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.accountAnalysisChart.Axis.Z.Labels.SeriesLabels.Font = new System.Drawing.Font("Verdana", 7F);
            this.accountAnalysisChart.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray;
            this.accountAnalysisChart.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.accountAnalysisChart.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.accountAnalysisChart.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.accountAnalysisChart.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.accountAnalysisChart.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.accountAnalysisChart.Axis.Z.LineThickness = 1;
            this.accountAnalysisChart.Axis.Z.MajorGridLines.AlphaLevel = ((byte)(255));
            this.accountAnalysisChart.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.accountAnalysisChart.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.accountAnalysisChart.Axis.Z.MajorGridLines.Visible = true;
            this.accountAnalysisChart.Axis.Z.MinorGridLines.AlphaLevel = ((byte)(255));
            this.accountAnalysisChart.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.accountAnalysisChart.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.accountAnalysisChart.Axis.Z.MinorGridLines.Visible = false;
            this.accountAnalysisChart.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.accountAnalysisChart.Axis.Z.Visible = false;
            // 
            // Axis Z2
            // 
            this.accountAnalysisChart.Axis.Z2.Labels.Font = new System.Drawing.Font("Verdana", 7F);
            this.accountAnalysisChart.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray;
            this.accountAnalysisChart.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.accountAnalysisChart.Axis.Z2.Labels.ItemFormatString = "";
            this.accountAnalysisChart.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.accountAnalysisChart.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.accountAnalysisChart.Axis.Z2.Labels.SeriesLabels.Font = new System.Drawing.Font("Verdana", 7F);
            this.accountAnalysisChart.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray;
            this.accountAnalysisChart.Axis.Z2.Labels.SeriesLabels.FormatString = "";
            this.accountAnalysisChart.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.accountAnalysisChart.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.accountAnalysisChart.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.accountAnalysisChart.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.accountAnalysisChart.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.accountAnalysisChart.Axis.Z2.LineThickness = 1;
            this.accountAnalysisChart.Axis.Z2.MajorGridLines.AlphaLevel = ((byte)(255));
            this.accountAnalysisChart.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.accountAnalysisChart.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.accountAnalysisChart.Axis.Z2.MajorGridLines.Visible = true;
            this.accountAnalysisChart.Axis.Z2.MinorGridLines.AlphaLevel = ((byte)(255));
            this.accountAnalysisChart.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.accountAnalysisChart.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot;
            this.accountAnalysisChart.Axis.Z2.MinorGridLines.Visible = false;
            this.accountAnalysisChart.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.accountAnalysisChart.Axis.Z2.Visible = false;
            resources.ApplyResources(this.accountAnalysisChart, "accountAnalysisChart");
            this.accountAnalysisChart.ColorModel.AlphaLevel = ((byte)(150));
            this.accountAnalysisChart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.PyramidLinear;
            paintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.CylinderBrightnessGradient;
            paintElement4.Fill = System.Drawing.Color.FromArgb(((int)(((byte)(103)))), ((int)(((byte)(29)))), ((int)(((byte)(226)))));
            paintElement4.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.HorizontalCenter;
            paintElement4.FillStopColor = System.Drawing.Color.Black;
            paintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.CylinderBrightnessGradient;
            paintElement5.Fill = System.Drawing.Color.FromArgb(((int)(((byte)(64)))), ((int)(((byte)(64)))), ((int)(((byte)(64)))));
            paintElement5.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.HorizontalCenter;
            paintElement5.FillStopColor = System.Drawing.Color.White;
            paintElement6.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.CylinderBrightnessGradient;
            paintElement6.Fill = System.Drawing.Color.FromArgb(((int)(((byte)(96)))), ((int)(((byte)(218)))), ((int)(((byte)(225)))));
            paintElement6.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.HorizontalCenter;
            paintElement6.FillStopColor = System.Drawing.Color.Black;
            this.accountAnalysisChart.ColorModel.Skin.PEs.AddRange(new Infragistics.UltraChart.Resources.Appearance.PaintElement[] {
            paintElement4,
            paintElement5,
            paintElement6});
            this.accountAnalysisChart.Name = "accountAnalysisChart";
            this.accountAnalysisChart.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray;
            this.accountAnalysisChart.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray;
            treeMapChartAppearance1.IndexOrder = null;
            treeMapChartAppearance1.LabelStyle.Font = new System.Drawing.Font("Segoe UI", 7.8F);
            treeMapChartAppearance1.LabelStyle.FontColor = System.Drawing.Color.White;
            treeMapChartAppearance1.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Near;
            treeMapChartAppearance1.Margin = 5;
            this.accountAnalysisChart.TreeMapChart = treeMapChartAppearance1;
            // 
            // netWorthChangeArea
            // 
            resources.ApplyResources(this.netWorthChangeArea, "netWorthChangeArea");
            this.netWorthChangeArea.Controls.Add(this.netWorthChangeFormattedLabel);
            this.netWorthChangeArea.Name = "netWorthChangeArea";
            this.netWorthChangeArea.StyleSetName = "NetWorthChange";
            this.netWorthChangeArea.WrapText = false;
            // 
            // netWorthChangeFormattedLabel
            // 
            resources.ApplyResources(appearance13, "appearance13");
            resources.ApplyResources(appearance13.FontData, "appearance13.FontData");
            appearance13.ForceApplyResources = "FontData|";
            this.netWorthChangeFormattedLabel.Appearance = appearance13;
            resources.ApplyResources(this.netWorthChangeFormattedLabel, "netWorthChangeFormattedLabel");
            this.netWorthChangeFormattedLabel.Name = "netWorthChangeFormattedLabel";
            this.netWorthChangeFormattedLabel.Padding = new System.Drawing.Size(15, 15);
            this.netWorthChangeFormattedLabel.TabStop = true;
            this.netWorthChangeFormattedLabel.Value = null;
            // 
            // accountNavControl
            // 
            resources.ApplyResources(this.accountNavControl, "accountNavControl");
            this.accountNavControl.Name = "accountNavControl";
            // 
            // headerGroupBox
            // 
            resources.ApplyResources(this.headerGroupBox, "headerGroupBox");
            this.headerGroupBox.Name = "headerGroupBox";
            this.headerGroupBox.StyleSetName = "Divider";
            this.headerGroupBox.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Shell;
            // 
            // AccountsView
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.backgroundPanel);
            this.Name = "AccountsView";
            this.splitContainer.Panel1.ResumeLayout(false);
            this.splitContainer.Panel2.ResumeLayout(false);
            this.splitContainer.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panel1Container)).EndInit();
            this.panel1Container.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.transactionsArea)).EndInit();
            this.transactionsArea.ResumeLayout(false);
            this.transactionsArea.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.transactionsGrid)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDataSource1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGridRowEditTemplate)).EndInit();
            this.ultraGridRowEditTemplate.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.editTransactionEditorArea)).EndInit();
            this.editTransactionEditorArea.ResumeLayout(false);
            this.editTransactionEditorArea.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.headerArea)).EndInit();
            this.headerArea.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panel2Container)).EndInit();
            this.panel2Container.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.netWorthArea)).EndInit();
            this.netWorthArea.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.netWorthChart)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.accountAnalysisArea)).EndInit();
            this.accountAnalysisArea.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.accountAnalysisChart)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.netWorthChangeArea)).EndInit();
            this.netWorthChangeArea.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.backgroundPanel)).EndInit();
            this.backgroundPanel.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.headerGroupBox)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        private UltraGroupBox backgroundPanel;
        private SplitContainer splitContainer;
        private AccountNavControl accountNavControl;
        private UltraGroupBox panel1Container;
        private UltraGroupBox transactionsArea;
        private UltraGrid transactionsGrid;
        private UltraGroupBox headerArea;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel accountActivityHeader;
        private UltraGroupBox panel2Container;
        private UltraGroupBox netWorthArea;
        private Infragistics.Win.UltraWinChart.UltraChart netWorthChart;
        private UltraGroupBox accountAnalysisArea;
        private UltraGroupBox netWorthChangeArea;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel netWorthChangeFormattedLabel;
        private UltraGroupBox headerGroupBox;
        private UltraGridRowEditTemplate ultraGridRowEditTemplate;
        private Infragistics.Win.UltraWinDataSource.UltraDataSource ultraDataSource1;
        private UltraGroupBox editTransactionEditorArea;
        private Infragistics.Win.Misc.UltraLabel ultraLabel1;
        private Infragistics.Win.Misc.UltraButton ultraButton2;
        private Infragistics.Win.UltraWinGrid.UltraGridCellProxy ultraGridCellProxy1;
        private Infragistics.Win.Misc.UltraButton ultraButton1;
        private Infragistics.Win.Misc.UltraLabel ultraLabel2;
        private Infragistics.Win.UltraWinGrid.UltraGridCellProxy ultraGridCellProxy4;
        private Infragistics.Win.UltraWinGrid.UltraGridCellProxy ultraGridCellProxy2;
        private Infragistics.Win.Misc.UltraLabel ultraLabel4;
        private Infragistics.Win.Misc.UltraLabel ultraLabel3;
        private Infragistics.Win.UltraWinGrid.UltraGridCellProxy ultraGridCellProxy3;
        private Infragistics.Win.UltraWinChart.UltraChart accountAnalysisChart;
        private Infragistics.Win.Misc.UltraLabel ultraLabel5;
    }
}
