// Stand-in for the vendor control library (not its code): one level of grid rows with its columns.
namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridBand
	{
		public UltraGridRowEditTemplate RowEditTemplate { get; set; }
		public string SummaryFooterCaption { get { return this.summaryFooterCaption; } set { this.summaryFooterCaption = value; this.InvalidateGrid(); } }
		private string summaryFooterCaption;
		public bool Expandable { get; set; } = true;
		public int LevelCount { get; set; } = 1;
		public int AutoPreviewMaxLines { get { return this.autoPreviewMaxLines; } set { this.autoPreviewMaxLines = value; this.InvalidateGrid(); } }
		private int autoPreviewMaxLines;
		public int ColHeaderLines { get; set; } = 1;
		private readonly ColumnsCollection columns = new ColumnsCollection();

		public UltraGridBand()
		{
			this.columns.Band = this;
		}

		/// <summary>A band the designer defines (parentIndex -1 for the top band).</summary>
		public UltraGridBand(string key, int parentIndex)
			: this()
		{
			this.Key = key;
			this.ParentIndex = parentIndex;
		}

		/// <summary>The index of the parent band a designer band names (-1 for the top band).</summary>
		internal int ParentIndex { get; private set; } = -1;

		public ColumnsCollection Columns
		{
			get { return this.columns; }
		}

		/// <summary>The band's list name: the list's name for the top band, the field name for a child band.</summary>
		public string Key { get; internal set; }
		public UltraGridOverride Override { get; } = new UltraGridOverride();
		public bool ColHeadersVisible { get; set; } = true;
		public int Indentation { get; set; }
		public SortedColumnsCollection SortedColumns { get { return this.sortedColumns ?? (this.sortedColumns = new SortedColumnsCollection(this)); } }
		private SortedColumnsCollection sortedColumns;
		public UltraGridBand ParentBand { get; internal set; }
		/// <summary>For a child band: the parent list object's field that holds this band's list.</summary>
		internal System.ComponentModel.PropertyDescriptor ChildProperty { get; set; }

		/// <summary>The layout the band belongs to (its override's changes reach the layout's grid).</summary>
		public UltraGridLayout Layout { get { return this.layout; } internal set { this.layout = value; this.Override.Layout = value; } }
		private UltraGridLayout layout;

		public int Index
		{
			get
			{
				int index = 0;
				foreach (UltraGridBand band in this.Layout.Bands)
				{
					if (band == this)
						return index;
					index++;
				}
				return -1;
			}
		}

		public bool Hidden { get; set; }

		/// <summary>Hidden itself, under a hidden parent band, or deeper than the layout's MaxBandDepth.</summary>
		public bool HiddenResolved
		{
			get
			{
				if (this.Hidden || (this.ParentBand != null && this.ParentBand.HiddenResolved))
					return true;
				return this.Layout != null && this.Layout.MaxBandDepth > 0 && this.Depth >= this.Layout.MaxBandDepth;
			}
		}

		/// <summary>0 for the top band, 1 for its child bands, and so on.</summary>
		internal int Depth
		{
			get { return this.ParentBand == null ? 0 : this.ParentBand.Depth + 1; }
		}

		private bool cardView;
		private UltraGridCardSettings cardSettings;

		/// <summary>Whether the band's rows show as cards (see UltraGrid.CardView.cs); a change redraws the grid.</summary>
		public bool CardView
		{
			get { return this.cardView; }
			set
			{
				this.cardView = value;
				this.InvalidateGrid();
			}
		}

		public UltraGridCardSettings CardSettings
		{
			get { return this.cardSettings ?? (this.cardSettings = new UltraGridCardSettings { Band = this }); }
		}

		/// <summary>Makes each shown column (hidden ones too when asked) as wide as its widest text: its caption (with room for the header's buttons) and its cells' texts in the grid's rows of this band.</summary>
		public void PerformAutoResizeColumns(bool sizeHiddenColumns, PerformAutoSizeType autoSizeType)
		{
			UltraGrid grid = this.Layout == null ? null : this.Layout.Grid;
			if (grid == null)
				return;
			System.Collections.Generic.List<UltraGridRow> rows = new System.Collections.Generic.List<UltraGridRow>();
			this.CollectRows(grid.Rows, rows);
			foreach (UltraGridColumn column in this.Columns)
			{
				if (column.Hidden && !sizeHiddenColumns)
					continue;
				AutoResizeColumn(grid, column, rows);
			}
		}

		/// <summary>Makes the column as wide as its caption (with room for the header's buttons) where the band shows column headers, and its cells' texts in the rows.</summary>
		internal static void AutoResizeColumn(UltraGrid grid, UltraGridColumn column, System.Collections.Generic.List<UltraGridRow> rows)
		{
			int width = !column.Band.ColHeadersVisible ? 0 : System.Windows.Forms.TextRenderer.MeasureText(column.Header.Caption ?? string.Empty, grid.Font).Width + 18 + grid.LineHeight;
			foreach (UltraGridRow row in rows)
				width = System.Math.Max(width, System.Windows.Forms.TextRenderer.MeasureText(row.Cells[column].Text ?? string.Empty, grid.Font).Width + 8);
			column.Width = System.Math.Max(width, grid.OptionSetWidth(column));
		}

		/// <summary>Sizes the one column as PerformAutoResizeColumns sizes each.</summary>
		internal void AutoResizeColumn(UltraGridColumn column)
		{
			UltraGrid grid = this.Layout == null ? null : this.Layout.Grid;
			if (grid == null)
				return;
			System.Collections.Generic.List<UltraGridRow> rows = new System.Collections.Generic.List<UltraGridRow>();
			this.CollectRows(grid.Rows, rows);
			AutoResizeColumn(grid, column, rows);
		}

		private void CollectRows(RowsCollection rows, System.Collections.Generic.List<UltraGridRow> found)
		{
			foreach (UltraGridRow row in rows)
			{
				if (row.Band == this && !(row is UltraGridGroupByRow))
					found.Add(row);
				foreach (RowsCollection childRows in row.ChildRowsCollections)
					this.CollectRows(childRows, found);
			}
		}

		/// <summary>Puts HeaderVisible back to its default (false).</summary>
		public void ResetHeaderVisible()
		{
			this.HeaderVisible = false;
		}
		public bool UseRowLayout { get; set; }
		public RowLayoutLabelStyle RowLayoutLabelStyle { get; set; }
		public BandHeader Header { get { return this.header ?? (this.header = new BandHeader(this)); } }
		private BandHeader header;
		public bool HeaderVisible { get; set; }
		public bool GroupHeadersVisible { get; set; } = true;
		public GroupsCollection Groups { get { return this.groups ?? (this.groups = new GroupsCollection(this)); } }
		private GroupsCollection groups;
		public RowLayoutStyle RowLayoutStyle { get; set; }
		public SummariesCollection Summaries { get; } = new SummariesCollection();
		/// <summary>Setting it redraws the grid (with or without the preview lines).</summary>
		public bool AutoPreviewEnabled { get { return this.autoPreviewEnabled; } set { this.autoPreviewEnabled = value; this.InvalidateGrid(); } }
		private bool autoPreviewEnabled;
		public string AutoPreviewField { get; set; }

		/// <summary>The band's setting, else the layout's; RepeatOnBreak when neither sets one.</summary>
		public HeaderPlacement HeaderPlacementResolved
		{
			get
			{
				if (this.Override.HeaderPlacement != HeaderPlacement.Default)
					return this.Override.HeaderPlacement;
				if (this.Layout != null && this.Layout.Override.HeaderPlacement != HeaderPlacement.Default)
					return this.Layout.Override.HeaderPlacement;
				return HeaderPlacement.RepeatOnBreak;
			}
		}

		/// <summary>The band's setting, else the layout's; Text when neither sets one.</summary>
		public GroupBySummaryDisplayStyle GroupBySummaryDisplayStyleResolved
		{
			get
			{
				if (this.Override.GroupBySummaryDisplayStyle != GroupBySummaryDisplayStyle.Default)
					return this.Override.GroupBySummaryDisplayStyle;
				if (this.Layout != null && this.Layout.Override.GroupBySummaryDisplayStyle != GroupBySummaryDisplayStyle.Default)
					return this.Layout.Override.GroupBySummaryDisplayStyle;
				return GroupBySummaryDisplayStyle.Text;
			}
		}

		/// <summary>The indent of a group-by row under another, in pixels: the band's setting, 20 when unset (-1).</summary>
		public int IndentationGroupByRowResolved
		{
			get { return this.IndentationGroupByRow >= 0 ? this.IndentationGroupByRow : 20; }
		}

		/// <summary>The indent of a group-by row under another (-1: the default).</summary>
		public int IndentationGroupByRow
		{
			get { return this.indentationGroupByRow; }
			set { this.indentationGroupByRow = value; this.InvalidateGrid(); }
		}

		private int indentationGroupByRow = -1;

		/// <summary>The space left of a group-by row's expansion indicator (-1: the default).</summary>
		public int IndentationGroupByRowExpansionIndicator
		{
			get { return this.indentationGroupByRowExpansionIndicator; }
			set { this.indentationGroupByRowExpansionIndicator = value; this.InvalidateGrid(); }
		}

		private int indentationGroupByRowExpansionIndicator = -1;

		internal void InvalidateGrid()
		{
			if (this.Layout != null && this.Layout.Grid != null)
				this.Layout.Grid.Invalidate();
		}

		public UIElementBorderStyle BorderStyleCellResolved
		{
			get
			{
				if (this.Override.BorderStyleCell != UIElementBorderStyle.Default)
					return this.Override.BorderStyleCell;
				if (this.Layout != null && this.Layout.Override.BorderStyleCell != UIElementBorderStyle.Default)
					return this.Layout.Override.BorderStyleCell;
				return UIElementBorderStyle.Solid;
			}
		}

		public UIElementBorderStyle BorderStyleHeaderResolved
		{
			get { return UIElementBorderStyle.Solid; }
		}

		public UIElementBorderStyle BorderStyleSummaryValueResolved
		{
			get { return UIElementBorderStyle.Solid; }
		}

		public UIElementBorderStyle BorderStyleSummaryFooterCaptionResolved
		{
			get { return UIElementBorderStyle.Solid; }
		}

		/// <summary>A plain stand-in: group-by summaries are not indented.</summary>
		public int CalcGroupBySummariesIndent(RowsCollection rows)
		{
			return 0;
		}

		/// <summary>The width of the area left of a child band's cells: its Indentation, 20 pixels when unset; none for the top band.</summary>
		private int PreRowAreaWidth
		{
			get { return this.ParentBand == null ? 0 : (this.Indentation > 0 ? this.Indentation : 20); }
		}

		/// <summary>The width from the origin to the band's right edge: the pre-row area (row selectors are not shown) and the visible columns.</summary>
		public int GetExtent(BandOrigin origin)
		{
			int width = 0;
			foreach (UltraGridColumn column in this.Columns)
				if (!column.Hidden)
					width += column.Width;
			return origin == BandOrigin.PreRowArea ? this.PreRowAreaWidth + width : width;
		}

		/// <summary>The x of the origin: a child band's pre-row area starts where its parent band's cells start.</summary>
		public int GetOrigin(BandOrigin origin)
		{
			int preRowArea = this.ParentBand == null ? 0 : this.ParentBand.GetOrigin(BandOrigin.RowSelector);
			return origin == BandOrigin.PreRowArea ? preRowArea : preRowArea + this.PreRowAreaWidth;
		}

		/// <summary>
		/// Adds a row to this band under the grid's active row (or the active row's ancestor in the parent band;
		/// band 0 adds to the grid's rows) and makes it the active row. Null when there is no such parent row.
		/// </summary>
		public UltraGridRow AddNew()
		{
			UltraGrid grid = this.Layout == null ? null : this.Layout.Grid;
			if (grid == null)
				return null;
			RowsCollection rows = null;
			if (this.ParentBand == null)
				rows = grid.Rows;
			else
				for (UltraGridRow parent = grid.ActiveRow; parent != null && rows == null; parent = parent.ParentRow)
					if (parent.Band == this.ParentBand)
						foreach (RowsCollection childRows in parent.ChildRowsCollections)
							if (childRows.Band == this)
							{
								// The parent opens to show the new row.
								parent.Expanded = true;
								rows = childRows;
							}
			UltraGridRow row = rows == null ? null : rows.AddNewRow();
			if (row != null)
				grid.ActiveRow = row;
			return row;
		}

		private int visiblePosition = -1;

		/// <summary>
		/// The band's place among its sibling bands (by default its place in the bands collection); a change raises the grid's PropertyChanged and redraws it.
		/// Setting it moves the band to that place (the last one at most); its siblings close up around it and take the places they then stand at.
		/// </summary>
		public int VisiblePosition
		{
			get
			{
				if (this.visiblePosition >= 0 || this.Layout == null)
					return System.Math.Max(this.visiblePosition, 0);
				int position = 0;
				foreach (UltraGridBand band in this.Layout.Bands)
				{
					if (band == this)
						break;
					if (band.ParentBand == this.ParentBand)
						position++;
				}
				return position;
			}
			set
			{
				this.visiblePosition = value;
				System.Collections.Generic.List<UltraGridBand> moved = new System.Collections.Generic.List<UltraGridBand>();
				if (this.Layout != null)
				{
					System.Collections.Generic.List<UltraGridBand> siblings = System.Linq.Enumerable.ToList(System.Linq.Enumerable.Where(this.Layout.SortedBands, b => b != this && b.ParentBand == this.ParentBand));
					siblings.Insert(System.Math.Max(0, System.Math.Min(value, siblings.Count)), this);
					for (int i = 0; i < siblings.Count; i++)
					{
						if (siblings[i] != this && siblings[i].VisiblePosition != i)
							moved.Add(siblings[i]);
						siblings[i].visiblePosition = i;
					}
				}
				this.OnVisiblePositionChanged();
				foreach (UltraGridBand other in moved)
					other.OnVisiblePositionChanged();
			}
		}

		/// <summary>Whether the band was given its place rather than taking its default one.</summary>
		internal bool VisiblePositionSet
		{
			get { return this.visiblePosition >= 0; }
		}

		/// <summary>Puts the band back at its default place.</summary>
		public void ResetVisiblePosition()
		{
			this.visiblePosition = -1;
			this.OnVisiblePositionChanged();
		}

		private void OnVisiblePositionChanged()
		{
			UltraGrid grid = this.Layout == null ? null : this.Layout.Grid;
			if (grid != null)
			{
				grid.OnPropertyChanged(new Infragistics.Shared.PropChangeInfo(this, PropertyIds.VisiblePosition));
				grid.Invalidate();
			}
		}

		/// <summary>Whether any band of the layout is a child of this one (visible ones only when asked).</summary>
		public bool HasChildBands(bool excludeHiddenBands)
		{
			foreach (UltraGridBand band in this.Layout.Bands)
				if (band.ParentBand == this && !(excludeHiddenBands && band.Hidden))
					return true;
			return false;
		}

		/// <summary>For headers: the band's and the layout's header appearance, then control-coloured defaults.</summary>
		public void ResolveAppearance(ref AppearanceData appData, ref ResolveAppearanceContext context)
		{
			AppearancePropFlags flags = context.UnresolvedProps;
			if (typeof(HeaderBase).IsAssignableFrom(context.ObjectType))
			{
				AppearanceData.Merge(ref appData, this.Override.HeaderAppearance, ref flags);
				if (this.Layout != null)
					AppearanceData.Merge(ref appData, this.Layout.Override.HeaderAppearance, ref flags);
				AppearanceData.ResolveDefaults(ref appData, System.Drawing.SystemColors.Control, ref flags);
			}
			context.UnresolvedProps = flags;
		}
		public string AddButtonCaption { get; set; }
		public string SpecialRowPromptField { get { return this.specialRowPromptField; } set { this.specialRowPromptField = value; this.InvalidateGrid(); } }
		private string specialRowPromptField;
		public ColumnFiltersCollection ColumnFilters { get { return this.columnFilters ?? (this.columnFilters = new ColumnFiltersCollection(this)); } }
		private ColumnFiltersCollection columnFilters;
	}
}
