// Stand-in for the vendor control library (not its code): grid-wide behaviour settings.
namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridOverride
	{
		/// <summary>Where the summaries show; a change draws the grid again.</summary>
		public SummaryDisplayAreas SummaryDisplayArea { get { return this.summaryDisplayArea; } set { this.summaryDisplayArea = value; this.Repaint(); } }
		private SummaryDisplayAreas summaryDisplayArea = SummaryDisplayAreas.Default;
		/// <summary>
		/// In this stub, changing this appearance does not redraw the grid, and the same holds for
		/// the other appearances created directly with new Appearance(). Only appearances passed
		/// through Watched repaint. In the library, the grid shows a change to any override
		/// appearance.
		/// </summary>
		public Appearance GroupBySummaryValueAppearance { get; set; } = new Appearance();
		public GroupBySummaryDisplayStyle GroupBySummaryDisplayStyle { get { return this.groupBySummaryDisplayStyle; } set { this.groupBySummaryDisplayStyle = value; this.Repaint(); } }
		private GroupBySummaryDisplayStyle groupBySummaryDisplayStyle;
		public int SummaryFooterSpacingBefore { get { return this.summaryFooterSpacingBefore; } set { this.summaryFooterSpacingBefore = value; this.Repaint(); } }
		private int summaryFooterSpacingBefore;
		public int SummaryFooterSpacingAfter { get { return this.summaryFooterSpacingAfter; } set { this.summaryFooterSpacingAfter = value; this.Repaint(); } }
		private int summaryFooterSpacingAfter;
		public Appearance SummaryFooterCaptionAppearance { get; set; } = new Appearance();
		/// <summary>
		/// This plain auto-property, like the others in the stub, only stores the value and does
		/// not redraw the grid. In the library, the grid shows a changed override setting.
		/// </summary>
		public UIElementBorderStyle BorderStyleSummaryValue { get; set; }
		public UIElementBorderStyle BorderStyleSummaryFooterCaption { get; set; }
		public DefaultableBoolean CellMultiLine { get; set; }
		public FilterEvaluationTrigger FilterEvaluationTrigger { get; set; }
		public FilterOperatorLocation FilterOperatorLocation { get { return this.filterOperatorLocation; } set { this.filterOperatorLocation = value; this.Repaint(); } }
		private FilterOperatorLocation filterOperatorLocation;
		public FilterOperatorDropDownItems FilterOperatorDropDownItems { get; set; }
		public FilterClearButtonLocation FilterClearButtonLocation { get { return this.filterClearButtonLocation; } set { this.filterClearButtonLocation = value; this.Repaint(); } }
		private FilterClearButtonLocation filterClearButtonLocation;
		public FilterOperandStyle FilterOperandStyle { get; set; }
		public string FilterRowPrompt { get { return this.filterRowPrompt; } set { this.filterRowPrompt = value; this.Repaint(); } }
		private string filterRowPrompt;
		public Appearance FilterRowAppearance { get; set; } = new Appearance();
		public Appearance FilterRowAppearanceActive { get; set; } = new Appearance();
		public Appearance FilterCellAppearance { get; set; } = new Appearance();
		public Appearance FilterCellAppearanceActive { get; set; } = new Appearance();
		public Appearance FilterRowSelectorAppearance { get; set; } = new Appearance();
		public Appearance FilterOperatorAppearance { get; set; } = new Appearance();
		public Appearance FilterClearButtonAppearance { get; set; } = new Appearance();
		public Appearance FilterRowPromptAppearance { get; set; } = new Appearance();
		public UIElementBorderStyle BorderStyleFilterRow { get; set; }
		public UIElementBorderStyle BorderStyleFilterCell { get; set; }
		public UIElementBorderStyle BorderStyleFilterOperator { get; set; }
		public int FilterRowSpacingBefore { get { return this.filterRowSpacingBefore; } set { this.filterRowSpacingBefore = value; this.Repaint(); } }
		private int filterRowSpacingBefore;
		public int FilterRowSpacingAfter { get { return this.filterRowSpacingAfter; } set { this.filterRowSpacingAfter = value; this.Repaint(); } }
		private int filterRowSpacingAfter;
		public FixedRowStyle FixedRowStyle { get { return this.fixedRowStyle; } set { this.fixedRowStyle = value; this.Repaint(); } }
		private FixedRowStyle fixedRowStyle;
		public FixedRowSortOrder FixedRowSortOrder { get { return this.fixedRowSortOrder; } set { this.fixedRowSortOrder = value; this.Repaint(); } }
		private FixedRowSortOrder fixedRowSortOrder;
		public int FixedRowsLimit { get; set; }
		public Appearance FixedRowAppearance { get { return this.fixedRowAppearance; } set { this.fixedRowAppearance = this.Watched(value); } }
		private Appearance fixedRowAppearance;
		public Appearance FixedRowCellAppearance { get { return this.fixedRowCellAppearance; } set { this.fixedRowCellAppearance = this.Watched(value); } }
		private Appearance fixedRowCellAppearance;
		public Appearance FixedRowSelectorAppearance { get { return this.fixedRowSelectorAppearance; } set { this.fixedRowSelectorAppearance = this.Watched(value); } }
		private Appearance fixedRowSelectorAppearance;
		public MergedCellStyle MergedCellStyle { get { return this.mergedCellStyle; } set { this.mergedCellStyle = value; this.Repaint(); } }
		private MergedCellStyle mergedCellStyle;
		public MergedCellContentArea MergedCellContentArea { get { return this.mergedCellContentArea; } set { this.mergedCellContentArea = value; this.Repaint(); } }
		private MergedCellContentArea mergedCellContentArea;
		public Appearance MergedCellAppearance { get { return this.mergedCellAppearance; } set { this.mergedCellAppearance = this.Watched(value); } }
		private Appearance mergedCellAppearance;
		public Appearance FixedHeaderAppearance { get { return this.fixedHeaderAppearance; } set { this.fixedHeaderAppearance = this.Watched(value); } }
		private Appearance fixedHeaderAppearance;
		public Appearance FixedCellAppearance { get { return this.fixedCellAppearance; } set { this.fixedCellAppearance = this.Watched(value); } }
		private Appearance fixedCellAppearance;
		public System.Drawing.Color FixedCellSeparatorColor { get; set; }
		/// <summary>Setting it redraws the grid's headers.</summary>
		public FixedHeaderIndicator FixedHeaderIndicator { get { return this.fixedHeaderIndicator; } set { this.fixedHeaderIndicator = value; this.Repaint(); } }
		private FixedHeaderIndicator fixedHeaderIndicator;
		public TextOrientationInfo ColumnHeaderTextOrientation { get { return this.columnHeaderTextOrientation; } set { this.columnHeaderTextOrientation = value; this.Repaint(); } }
		private TextOrientationInfo columnHeaderTextOrientation;
		public TextOrientationInfo GroupHeaderTextOrientation { get { return this.groupHeaderTextOrientation; } set { this.groupHeaderTextOrientation = value; this.Repaint(); } }
		private TextOrientationInfo groupHeaderTextOrientation;
		public string NullText { get; set; }
		public RowFilterAction RowFilterAction { get { return this.rowFilterAction; } set { this.rowFilterAction = value; this.Repaint(); } }
		private RowFilterAction rowFilterAction;
		public RowFilterMode RowFilterMode { get { return this.rowFilterMode; } set { this.rowFilterMode = value; this.Repaint(); } }
		private RowFilterMode rowFilterMode;
		public Appearance FilteredInCellAppearance { get; set; } = new Appearance();
		public Appearance FilteredOutCellAppearance { get; set; } = new Appearance();
		public Appearance FilteredInRowAppearance { get; set; } = new Appearance();
		public Appearance FilteredOutRowAppearance { get; set; } = new Appearance();
		public RowEditTemplateUIType RowEditTemplateUIType { get { return this.rowEditTemplateUIType; } set { this.rowEditTemplateUIType = value; this.Repaint(); } }
		private RowEditTemplateUIType rowEditTemplateUIType = RowEditTemplateUIType.Default;
		/// <summary>The layout whose grid hears of changes to the header check box settings (set by the layout).</summary>
		internal UltraGridLayout Layout { get; set; }

		private HeaderCheckBoxVisibility headerCheckBoxVisibility;
		private HeaderCheckBoxAlignment headerCheckBoxAlignment;
		private HeaderCheckBoxSynchronization headerCheckBoxSynchronization;

		/// <summary>A change raises the grid's PropertyChanged (id HeaderCheckBoxVisibility).</summary>
		public HeaderCheckBoxVisibility HeaderCheckBoxVisibility
		{
			get { return this.headerCheckBoxVisibility; }
			set { if (this.headerCheckBoxVisibility != value) { this.headerCheckBoxVisibility = value; this.NotifyChanged(PropertyIds.HeaderCheckBoxVisibility); } }
		}

		public HeaderCheckBoxAlignment HeaderCheckBoxAlignment
		{
			get { return this.headerCheckBoxAlignment; }
			set { if (this.headerCheckBoxAlignment != value) { this.headerCheckBoxAlignment = value; this.NotifyChanged(PropertyIds.HeaderCheckBoxAlignment); } }
		}

		public HeaderCheckBoxSynchronization HeaderCheckBoxSynchronization
		{
			get { return this.headerCheckBoxSynchronization; }
			set { if (this.headerCheckBoxSynchronization != value) { this.headerCheckBoxSynchronization = value; this.NotifyChanged(PropertyIds.HeaderCheckBoxSynchronization); } }
		}

		public UltraGridOverride()
		{
			this.RowAppearance = new Appearance();
			this.CellAppearance = new Appearance();
			this.HeaderAppearance = new Appearance();
			this.SelectedRowAppearance = new Appearance();
			this.SelectedCellAppearance = new Appearance();
			this.NoVisibleRowsMessageAppearance = new Appearance();
			this.NoRowsInDataSourceMessageAppearance = new Appearance();
			this.TemplateAddRowPromptAppearance = new Appearance();
			this.FixedRowAppearance = new Appearance();
			this.FixedRowCellAppearance = new Appearance();
			this.FixedRowSelectorAppearance = new Appearance();
			this.MergedCellAppearance = new Appearance();
			this.FixedHeaderAppearance = new Appearance();
			this.FixedCellAppearance = new Appearance();
			this.ActiveCellAppearance = new Appearance();
			this.ActiveRowAppearance = new Appearance();
			this.RowSelectorAppearance = new Appearance();
			this.RowPreviewAppearance = new Appearance();
			this.SpecialRowSeparatorAppearance = new Appearance();
		}

		/// <summary>The row, cell, header, active, selected, row selector and preview, fixed, merged, add-row prompt and empty message appearances draw the grid again as their colours change (as a property grid sets them).</summary>
		private Appearance Watched(Appearance appearance)
		{
			if (appearance != null)
				appearance.Changed += (sender, e) => this.Repaint();
			return appearance;
		}

		/// <summary>The layout's grid redraws with a changed setting.</summary>
		private void Repaint()
		{
			if (this.Layout != null && this.Layout.Grid != null)
				this.Layout.Grid.Invalidate();
		}

		private void NotifyChanged(PropertyIds id)
		{
			if (this.Layout != null && this.Layout.Grid != null)
				this.Layout.Grid.OnPropertyChanged(new Infragistics.Shared.PropChangeInfo(this, id));
			this.Repaint();
		}
		/// <summary>Whether the headers show a swap button (UltraGrid.ColumnSwapping.cs); a change draws the grid again.</summary>
		public AllowColSwapping AllowColSwapping { get { return this.allowColSwapping; } set { this.allowColSwapping = value; this.Repaint(); } }
		private AllowColSwapping allowColSwapping;
		public FixedRowIndicator FixedRowIndicator { get { return this.fixedRowIndicator; } set { this.fixedRowIndicator = value; this.Repaint(); } }
		private FixedRowIndicator fixedRowIndicator;
		/// <summary>The width of the columns that have no width of their own (0: they share the grid's width).</summary>
		public int DefaultColWidth { get { return this.defaultColWidth; } set { this.defaultColWidth = value; this.Repaint(); } }
		private int defaultColWidth;
		public AllowMultiCellOperation AllowMultiCellOperations { get; set; }
		public AllowAddNew AllowAddNew { get { return this.allowAddNew; } set { this.allowAddNew = value; this.Repaint(); } }
		private AllowAddNew allowAddNew;
		public DefaultableBoolean AllowUpdate { get; set; }
		public DefaultableBoolean AllowGroupCollapsing { get; set; }
		public SelectType SelectTypeCell { get; set; }

		public Appearance ActiveCellAppearance { get { return this.activeCellAppearance; } set { this.activeCellAppearance = this.Watched(value); } }
		private Appearance activeCellAppearance;
		public Appearance ActiveRowAppearance { get { return this.activeRowAppearance; } set { this.activeRowAppearance = this.Watched(value); } }
		private Appearance activeRowAppearance;
		public UIElementBorderStyle BorderStyleCell { get; set; }
		public UIElementBorderStyle BorderStyleRow { get; set; }
		public Appearance CardAreaAppearance { get; set; } = new Appearance();
		public Appearance CellAppearance { get { return this.cellAppearance; } set { this.cellAppearance = this.Watched(value); } }
		private Appearance cellAppearance;
		public Appearance SummaryValueAppearance { get; set; } = new Appearance();
		public CellClickAction CellClickAction { get { return this.cellClickAction; } set { this.cellClickAction = value; this.Repaint(); } }
		private CellClickAction cellClickAction;
		public int CellPadding { get; set; }
		public int MinRowHeight { get; set; }
		public int MaxSelectedRows { get; set; }
		public int CellSpacing { get { return this.cellSpacing; } set { this.cellSpacing = value; this.Repaint(); } }
		private int cellSpacing;
		public Appearance GroupByRowAppearance { get; set; } = new Appearance();
		public Appearance HeaderAppearance { get { return this.headerAppearance; } set { this.headerAppearance = this.Watched(value); } }
		private Appearance headerAppearance;
		public AllowHeaderEditing AllowEditingBandHeaders { get; set; }
		public AllowHeaderEditing AllowEditingColumnHeaders { get; set; }
		public AllowHeaderEditing AllowEditingGroupHeaders { get; set; }
		public HeaderClickAction HeaderClickAction { get; set; }
		public SortDirection InitialSortDirection { get; set; }
		public HeaderStyle HeaderStyle { get { return this.headerStyle; } set { this.headerStyle = value; this.Repaint(); } }
		private HeaderStyle headerStyle;
		public Appearance RowAppearance { get { return this.rowAppearance; } set { this.rowAppearance = this.Watched(value); } }
		private Appearance rowAppearance;
		/// <summary>Made on first use (also again after being set to null, which resets it).</summary>
		public Appearance RowAlternateAppearance
		{
			get { return this.rowAlternateAppearance ?? (this.rowAlternateAppearance = this.Watched(new Appearance())); }
			set { this.rowAlternateAppearance = this.Watched(value); this.Repaint(); }
		}
		private Appearance rowAlternateAppearance;
		public int RowSpacingAfter { get { return this.rowSpacingAfter; } set { this.rowSpacingAfter = value; this.Repaint(); } }
		private int rowSpacingAfter;
		public int RowSpacingBefore { get { return this.rowSpacingBefore; } set { this.rowSpacingBefore = value; this.Repaint(); } }
		private int rowSpacingBefore;
		/// <summary>Whether rows show selectors (Default: shown unless the layout's setting says otherwise); a change draws the grid again.</summary>
		public DefaultableBoolean RowSelectors { get { return this.rowSelectors; } set { this.rowSelectors = value; this.Repaint(); } }
		private DefaultableBoolean rowSelectors;
		public Appearance TemplateAddRowAppearance { get; set; } = new Appearance();
		public Appearance AddRowCellAppearance { get; set; } = new Appearance();
		public Appearance SelectedCellAppearance { get { return this.selectedCellAppearance; } set { this.selectedCellAppearance = this.Watched(value); } }
		private Appearance selectedCellAppearance;
		public ShowExpansionIndicator ExpansionIndicator { get { return this.expansionIndicator; } set { this.expansionIndicator = value; this.Repaint(); } }
		private ShowExpansionIndicator expansionIndicator;
		public DefaultableBoolean AllowDelete { get; set; }
		public DefaultableBoolean ActiveAppearancesEnabled { get; set; }
		public DefaultableBoolean SelectedAppearancesEnabled { get; set; }
		public DefaultableBoolean AllowRowFiltering { get { return this.allowRowFiltering; } set { this.allowRowFiltering = value; this.Repaint(); } }
		private DefaultableBoolean allowRowFiltering;
		public FilterUIType FilterUIType { get { return this.filterUIType; } set { this.filterUIType = value; this.Repaint(); } }
		private FilterUIType filterUIType;
		public IFilterUIProvider FilterUIProvider { get; set; }
		public FilterOperatorDefaultValue FilterOperatorDefaultValue { get; set; }
		public SelectType SelectTypeRow { get; set; }
		public SelectType SelectTypeCol { get; set; }
		/// <summary>Whether the headers show a summary button; a change draws the grid again.</summary>
		public AllowRowSummaries AllowRowSummaries { get { return this.allowRowSummaries; } set { this.allowRowSummaries = value; this.Repaint(); } }
		private AllowRowSummaries allowRowSummaries;
		public TipStyle TipStyleCell { get; set; }
		public RowSizing RowSizing { get { return this.rowSizing; } set { this.rowSizing = value; this.Repaint(); } }
		private RowSizing rowSizing;
		public int RowSizingAutoMaxLines { get; set; }
		public HeaderPlacement HeaderPlacement { get { return this.headerPlacement; } set { this.headerPlacement = value; this.Repaint(); } }
		private HeaderPlacement headerPlacement;
		public AllowColSizing AllowColSizing { get; set; }
		public AllowColMoving AllowColMoving { get; set; }
		public SupportDataErrorInfo SupportDataErrorInfo { get { return this.supportDataErrorInfo; } set { this.supportDataErrorInfo = value; this.Repaint(); } }
		private SupportDataErrorInfo supportDataErrorInfo;
		public int DefaultRowHeight { get { return this.defaultRowHeight; } set { this.defaultRowHeight = value; this.Repaint(); } }
		private int defaultRowHeight;
		public Appearance RowSelectorHeaderAppearance { get; set; } = new Appearance();
		/// <summary>Setting it redraws the header over the row selectors.</summary>
		public RowSelectorHeaderStyle RowSelectorHeaderStyle { get { return this.rowSelectorHeaderStyle; } set { this.rowSelectorHeaderStyle = value; this.Repaint(); } }
		private RowSelectorHeaderStyle rowSelectorHeaderStyle;
		public RowSelectorNumberStyle RowSelectorNumberStyle { get { return this.rowSelectorNumberStyle; } set { this.rowSelectorNumberStyle = value; this.Repaint(); } }
		private RowSelectorNumberStyle rowSelectorNumberStyle;
		public Appearance CardCaptionAppearance { get; set; } = new Appearance();
		public Appearance SelectedCardCaptionAppearance { get; set; } = new Appearance();
		public int CardSpacing { get; set; }
		public UIElementBorderStyle BorderStyleCardArea { get; set; }
		public UIElementBorderStyle BorderStyleHeader { get; set; }

		/// <summary>Puts every setting back to its default: values to their type's default (SummaryDisplayArea to Default), appearances to new empty ones.</summary>
		public void Reset()
		{
			foreach (System.Reflection.PropertyInfo property in typeof(UltraGridOverride).GetProperties())
			{
				if (!property.CanWrite)
					continue;
				if (property.PropertyType == typeof(Appearance))
					property.SetValue(this, new Appearance(), null);
				else
					property.SetValue(this, property.PropertyType.IsValueType ? System.Activator.CreateInstance(property.PropertyType) : null, null);
			}
			this.summaryDisplayArea = SummaryDisplayAreas.Default;
		}
		public Appearance DataErrorCellAppearance { get; set; } = new Appearance();

		public void ResetBorderStyleCell()
		{
			this.BorderStyleCell = UIElementBorderStyle.Default;
		}

		public void ResetBorderStyleRow()
		{
			this.BorderStyleRow = UIElementBorderStyle.Default;
		}

		public void ResetCellSpacing()
		{
			this.CellSpacing = 0;
		}
		public Appearance AddRowAppearance { get; set; } = new Appearance();
		public Appearance SelectedRowAppearance { get { return this.selectedRowAppearance; } set { this.selectedRowAppearance = this.Watched(value); } }
		private Appearance selectedRowAppearance;
		public Appearance RowSelectorAppearance { get { return this.rowSelectorAppearance; } set { this.rowSelectorAppearance = this.Watched(value); } }
		private Appearance rowSelectorAppearance;
		public Appearance RowPreviewAppearance { get { return this.rowPreviewAppearance; } set { this.rowPreviewAppearance = this.Watched(value); } }
		private Appearance rowPreviewAppearance;
		public Appearance SummaryFooterAppearance { get; set; } = new Appearance();
		public Appearance DataErrorRowAppearance { get; set; } = new Appearance();
		public Appearance DataErrorRowSelectorAppearance { get; set; } = new Appearance();
		public Appearance TemplateAddRowPromptAppearance { get { return this.templateAddRowPromptAppearance; } set { this.templateAddRowPromptAppearance = this.Watched(value); } }
		private Appearance templateAddRowPromptAppearance;
		public Appearance SpecialRowSeparatorAppearance { get { return this.specialRowSeparatorAppearance; } set { this.specialRowSeparatorAppearance = this.Watched(value); } }
		private Appearance specialRowSeparatorAppearance;
		public Appearance NoVisibleRowsMessageAppearance { get { return this.noVisibleRowsMessageAppearance; } set { this.noVisibleRowsMessageAppearance = this.Watched(value); } }
		private Appearance noVisibleRowsMessageAppearance;
		public Appearance NoRowsInDataSourceMessageAppearance { get { return this.noRowsInDataSourceMessageAppearance; } set { this.noRowsInDataSourceMessageAppearance = this.Watched(value); } }
		private Appearance noRowsInDataSourceMessageAppearance;
		public int RowSelectorWidth { get { return this.rowSelectorWidth; } set { this.rowSelectorWidth = value; this.Repaint(); } }
		private int rowSelectorWidth;
		public DefaultableBoolean SummaryFooterCaptionVisible { get { return this.summaryFooterCaptionVisible; } set { this.summaryFooterCaptionVisible = value; this.Repaint(); } }
		private DefaultableBoolean summaryFooterCaptionVisible;
		public UIElementBorderStyle BorderStyleSummaryFooter { get; set; }
		public UIElementBorderStyle BorderStyleSpecialRowSeparator { get { return this.borderStyleSpecialRowSeparator; } set { this.borderStyleSpecialRowSeparator = value; this.Repaint(); } }
		private UIElementBorderStyle borderStyleSpecialRowSeparator;
		public string TemplateAddRowPrompt { get { return this.templateAddRowPrompt; } set { this.templateAddRowPrompt = value; this.Repaint(); } }
		private string templateAddRowPrompt;
		public int TemplateAddRowSpacingAfter { get { return this.templateAddRowSpacingAfter; } set { this.templateAddRowSpacingAfter = value; this.Repaint(); } }
		private int templateAddRowSpacingAfter;
		public int TemplateAddRowSpacingBefore { get { return this.templateAddRowSpacingBefore; } set { this.templateAddRowSpacingBefore = value; this.Repaint(); } }
		private int templateAddRowSpacingBefore;
		public SpecialRowSeparator SpecialRowSeparator { get { return this.specialRowSeparator; } set { this.specialRowSeparator = value; this.Repaint(); } }
		private SpecialRowSeparator specialRowSeparator;
		/// <summary>-1 (the default): the grid's own height.</summary>
		public int SpecialRowSeparatorHeight { get { return this.specialRowSeparatorHeight; } set { this.specialRowSeparatorHeight = value; this.Repaint(); } }
		private int specialRowSeparatorHeight = -1;
		public DefaultableBoolean NoVisibleRowsMessageEnabled { get; set; }
		public string NoVisibleRowsMessageText { get { return this.noVisibleRowsMessageText; } set { this.noVisibleRowsMessageText = value; this.Repaint(); } }
		private string noVisibleRowsMessageText;
		public DefaultableBoolean NoRowsInDataSourceMessageEnabled { get; set; }
		public string NoRowsInDataSourceMessageText { get { return this.noRowsInDataSourceMessageText; } set { this.noRowsInDataSourceMessageText = value; this.Repaint(); } }
		private string noRowsInDataSourceMessageText;
		public RowLayoutSizing AllowRowLayoutCellSizing { get; set; }
		public RowLayoutSizing AllowRowLayoutLabelSizing { get; set; }
		public void ResetHeaderPlacement()
		{
			this.HeaderPlacement = default(HeaderPlacement);
		}
		public RowSizingArea RowSizingArea { get; set; }
		public Appearance HotTrackRowSelectorAppearance { get; set; } = new Appearance();
		public Appearance HotTrackHeaderAppearance { get; set; } = new Appearance();
		public Appearance HotTrackRowCellAppearance { get; set; } = new Appearance();
		public Appearance HotTrackCellAppearance { get; set; } = new Appearance();
		public Appearance HotTrackRowAppearance { get; set; } = new Appearance();
		public Appearance GroupByRowHotTrackAppearance { get; set; } = new Appearance();
		public UIElementBorderStyle BorderStyleRowSelector { get; set; }
		public ColumnSizingArea ColumnSizingArea { get; set; }
		public DefaultableBoolean WrapHeaderText { get { return this.wrapHeaderText; } set { this.wrapHeaderText = value; this.Repaint(); } }
		private DefaultableBoolean wrapHeaderText;
		public HeaderStyle RowSelectorStyle { get { return this.rowSelectorStyle; } set { this.rowSelectorStyle = value; this.Repaint(); } }
		private HeaderStyle rowSelectorStyle;
		public UIElementButtonStyle ButtonStyle { get { return this.buttonStyle; } set { this.buttonStyle = value; this.Repaint(); } }
		private UIElementButtonStyle buttonStyle;
		public GroupByRowExpansionStyle GroupByRowExpansionStyle { get; set; }
		public GroupByRowInitialExpansionState GroupByRowInitialExpansionState { get; set; }
		public Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing AllowRowLayoutCellSpanSizing { get; set; }
		public Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing AllowRowLayoutLabelSpanSizing { get; set; }
		public Infragistics.Win.Layout.GridBagLayoutAllowMoving AllowRowLayoutColMoving { get; set; }
	}
}
