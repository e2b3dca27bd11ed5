// Stand-in for the vendor control library (not its code): a grid row showing one item of the bound list, with the rows of its child bands.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridRow
	{
		private readonly CellsCollection cells;

		internal UltraGridRow(UltraGrid grid, object listObject)
		{
			this.Grid = grid;
			this.ListObject = listObject;
			this.cells = new CellsCollection(this);
		}

		internal UltraGrid Grid { get; private set; }

		public object ListObject { get; internal set; }

		public UltraGridBand Band
		{
			get { return this.ParentCollection != null ? this.ParentCollection.Band : this.OwnBand ?? this.Grid.DisplayLayout.Bands[0]; }
		}

		/// <summary>The band of a row of a drop-down (which has no grid).</summary>
		internal UltraGridBand OwnBand { get; set; }

		internal RowsCollection ParentCollection { get; set; }

		/// <summary>The row this row is a child of (null for a top row).</summary>
		public UltraGridRow ParentRow
		{
			get { return this.ParentCollection == null ? null : this.ParentCollection.ParentRow; }
		}

		private bool expanded;

		/// <summary>Expanding raises the grid's BeforeRowExpanded (a cancel keeps the row collapsed) and then AfterRowExpanded; collapsing raises AfterRowCollapsed.</summary>
		public bool Expanded
		{
			get { return this.expanded; }
			set
			{
				if (value == this.expanded)
					return;
				if (this.Grid != null && !this.Grid.OnBeforeRowExpandChange(this, value))
					return;
				this.expanded = value;
				if (this.Grid != null)
					this.Grid.OnAfterRowExpandChange(this, value);
			}
		}

		/// <summary>Sets the expansion without raising the expansion events (a group-by row's initial state).</summary>
		internal void SetExpanded(bool value)
		{
			this.expanded = value;
		}

		/// <summary>A plain stand-in: the row keeps its height.</summary>
		public void PerformAutoSize()
		{
		}

		/// <summary>The row's child rows, one collection per child band of its band in the bands' VisiblePosition order; rows made here get InitializeRow.</summary>
		internal IEnumerable<RowsCollection> ChildRowsCollections
		{
			get
			{
				List<RowsCollection> all = new List<RowsCollection>();
				if (this is UltraGridGroupByRow)
					all.Add(((UltraGridGroupByRow)this).Rows);
				if (this.ListObject == null)
					return all;
				foreach (UltraGridBand childBand in this.Grid.DisplayLayout.SortedBands)
				{
					if (childBand.ParentBand != this.Band)
						continue;
					RowsCollection childRows;
					if (!this.childRows.TryGetValue(childBand, out childRows))
					{
						childRows = new RowsCollection(this.Grid, childBand, this, childBand.ChildProperty.GetValue(this.ListObject) as IList);
						this.childRows.Add(childBand, childRows);
						this.Grid.InitializeRows(childRows);
					}
					all.Add(childRows);
				}
				return all;
			}
		}

		private readonly Dictionary<UltraGridBand, RowsCollection> childRows = new Dictionary<UltraGridBand, RowsCollection>();

		public CellsCollection Cells
		{
			get { return this.cells; }
		}

		private DataErrorInfo dataErrorInfo;

		/// <summary>The row's data errors (those of its DataRow when it shows one).</summary>
		public DataErrorInfo DataErrorInfo
		{
			get { return this.dataErrorInfo ?? (this.dataErrorInfo = new DataErrorInfo(this)); }
		}

		public DataErrorInfo DataErrorInfoResolved
		{
			get { return this.DataErrorInfo; }
		}

		/// <summary>Whether the row is among the grid's selected rows; selecting one where rows are selected singly drops the others.</summary>
		public bool Selected
		{
			get { return this.Grid.Selected.Rows.Contains(this); }
			set
			{
				SelectedRowsCollection rows = this.Grid.Selected.Rows;
				if (!value)
					rows.Remove(this);
				else if (!rows.Contains(this))
				{
					if (this.Grid.DisplayLayout.Override.SelectTypeRow == SelectType.Single)
						rows.Reset();
					rows.Add(this);
				}
			}
		}

		/// <summary>Commits the row's changes to its list object and raises the grid's AfterRowUpdate; a row added from the add row takes its place among the rows. A commit its list refuses is the grid's data error (false).</summary>
		public bool Update()
		{
			bool added = this.ParentCollection != null && this.ParentCollection.AddRow == this;
			try
			{
				if (added)
				{
					this.ParentCollection.AddRow = null;
					// A row added from the add row is committed to its list.
					System.ComponentModel.ICancelAddNew addNew = this.ParentCollection.List as System.ComponentModel.ICancelAddNew;
					if (addNew != null)
						addNew.EndNew(this.ParentCollection.List.IndexOf(this.ListObject));
					if (this.Grid != null)
						this.Grid.Invalidate();
				}
				System.ComponentModel.IEditableObject editable = this.ListObject as System.ComponentModel.IEditableObject;
				if (editable != null)
					editable.EndEdit();
			}
			catch (System.Data.DataException exception)
			{
				// E.g. a column that allows no nulls left empty: the row keeps what was typed (an added row stays the add row, still new in its list) to be mended and committed again.
				if (added)
					this.ParentCollection.AddRow = this;
				this.Grid.OnDataError(exception);
				return false;
			}
			this.Grid.OnAfterRowUpdate(new RowEventArgs { Row = this });
			return true;
		}

		/// <summary>The add row the grid shows for a new row (a row of no list object), or the row added from it that no cell edit has changed yet.</summary>
		public bool IsUnmodifiedTemplateAddRow
		{
			get { return this.ListObject == null || (this.ParentCollection != null && this.ParentCollection.AddRow == this && !this.HasPendingUpdate); }
		}

		/// <summary>Shows the band's row edit template for the row, unless a BeforeRowEditTemplateDisplayed handler cancels; false when there is no template or it was cancelled.</summary>
		public bool ShowEditTemplate()
		{
			UltraGridRowEditTemplate template = this.Band.RowEditTemplate;
			if (template == null || this.Grid == null)
				return false;
			// The template takes over from a cell being edited; on the template add row it edits the row that the edit, or a new item of the list, gives.
			this.Grid.EndCellEdit(true);
			if (UltraGrid.IsTemplateRow(this))
			{
				UltraGridRow added = this.ParentCollection.AddRow ?? this.Grid.AddRowFromTemplate(this);
				return added != null && added.ShowEditTemplate();
			}
			this.Grid.ActiveRow = this;
			template.Row = this;
			if (this.Grid.OnBeforeRowEditTemplateDisplayed(template))
			{
				template.Row = null;
				return false;
			}
			System.ComponentModel.IEditableObject editable = this.ListObject as System.ComponentModel.IEditableObject;
			if (editable != null)
				editable.BeginEdit();
			template.Grid = this.Grid;
			foreach (UltraGridCellProxy proxy in UltraGridRowEditTemplate.Proxies(template))
				proxy.LoadFromCell();
			template.Display();
			return true;
		}

		/// <summary>Whether a cell edit changed the row since its last update (the grid updates it when another row becomes active).</summary>
		internal bool HasPendingUpdate { get; set; }

		/// <summary>Drops the row's uncommitted changes of its list object.</summary>
		public void CancelUpdate()
		{
			if (this.ParentCollection != null && this.ParentCollection.AddRow == this)
				this.ParentCollection.AddRow = null;
			System.ComponentModel.IEditableObject editable = this.ListObject as System.ComponentModel.IEditableObject;
			if (editable != null)
				editable.CancelEdit();
		}

		/// <summary>The first, last, next or previous row of the row's collection (null past either end).</summary>
		public UltraGridRow GetSibling(SiblingRow sibling)
		{
			RowsCollection rows = this.ParentCollection ?? this.Grid.Rows;
			int index = sibling == SiblingRow.First ? 0 : sibling == SiblingRow.Last ? rows.Count - 1 : sibling == SiblingRow.Next ? this.Index + 1 : this.Index - 1;
			return index >= 0 && index < rows.Count ? rows[index] : null;
		}

		/// <summary>Whether the row has rows in a child band.</summary>
		public bool HasChild()
		{
			return this.GetChild(ChildRow.First) != null;
		}

		/// <summary>The first row of the first child band that has rows, or the last row of the last one (null when there are none).</summary>
		public UltraGridRow GetChild(ChildRow child)
		{
			List<RowsCollection> withRows = new List<RowsCollection>(this.ChildRowsCollections).FindAll(rows => rows.Count > 0);
			if (withRows.Count == 0)
				return null;
			RowsCollection childRows = withRows[child == ChildRow.First ? 0 : withRows.Count - 1];
			return childRows[child == ChildRow.First ? 0 : childRows.Count - 1];
		}

		public bool HasNextSibling()
		{
			return this.GetSibling(SiblingRow.Next) != null;
		}

		public bool HasPrevSibling()
		{
			return this.GetSibling(SiblingRow.Previous) != null;
		}

		/// <summary>Whether a row above this one in its parent chain is of the band (of any band where band is null).</summary>
		public bool HasParent(UltraGridBand band)
		{
			for (UltraGridRow parent = this.ParentRow; parent != null; parent = parent.ParentRow)
				if (band == null || parent.Band == band)
					return true;
			return false;
		}

		/// <summary>Makes the row the grid's active row.</summary>
		public void Activate()
		{
			this.Grid.ActiveRow = this;
		}

		/// <summary>Whether this is the grid's active row.</summary>
		public bool Activated
		{
			get { return this.Grid.ActiveRow == this; }
		}

		public string GetCellText(UltraGridColumn column)
		{
			return this.cells[column].Text;
		}

		/// <summary>Deletes the row's item from its list (a template add row has none: it isn't deleted).</summary>
		public bool Delete(bool displayPrompt)
		{
			return this.ListObject != null && this.Grid.DeleteRow(this);
		}

		/// <summary>The position of the row's item in its list (-1 when it is not in it).</summary>
		public int ListIndex
		{
			get
			{
				IList list = this.ParentCollection != null ? this.ParentCollection.List : null;
				return list == null ? -1 : list.IndexOf(this.ListObject);
			}
		}

		/// <summary>The position of the row in its rows collection (in the order of its band's sorted columns).</summary>
		public int Index
		{
			get { return this.ParentCollection == null ? -1 : this.ParentCollection.IndexOf(this); }
		}

		/// <summary>Whether the column filters that apply to its rows (the band's, or its sibling rows' own) leave the row out (a data row only).</summary>
		internal bool IsFilteredOut
		{
			get
			{
				if (this.ListObject == null || this.ParentCollection == null)
					return false;
				ColumnFiltersCollection filters = this.Grid != null ? this.Grid.ColumnFiltersOf(this.ParentCollection) : this.Band.ColumnFilters;
				// The filters are evaluated again only after a filter or the data they read changed, not on each paint or mouse-down.
				if (this.filterVersion != FilterInputVersion || this.filteredBy != filters)
				{
					this.filteredOut = !filters.MeetsCriteria(this);
					this.filterVersion = FilterInputVersion;
					this.filteredBy = filters;
				}
				return this.filteredOut;
			}
		}

		/// <summary>Raised where a filter condition or the data the filters read changes; a row's IsFilteredOut is kept until then.</summary>
		internal static int FilterInputVersion;
		private int filterVersion = -1;
		private ColumnFiltersCollection filteredBy;
		private bool filteredOut;

		/// <summary>The number of rows above this one in the parent chain (0 for a top row).</summary>
		internal int OverallHierarchyLevel
		{
			get
			{
				int level = 0;
				for (UltraGridRow row = this.ParentRow; row != null; row = row.ParentRow)
					level++;
				return level;
			}
		}

		public virtual bool IsSummaryRow
		{
			get { return false; }
		}

		public virtual bool IsGroupByRow
		{
			get { return false; }
		}

		public bool Hidden { get; set; }

		/// <summary>Hidden itself, in a hidden band, or left out by a filter where the grid hides such rows.</summary>
		public bool HiddenResolved
		{
			get { return this.Hidden || this.Band.HiddenResolved || (this.IsFilteredOut && this.Grid != null && this.Grid.HidesFilteredOutRows(this.Band)) || (this is UltraGridGroupByRow && ((UltraGridGroupByRow)this).HasNoShownRows); }
		}

		/// <summary>The row's shown height; setting it sizes the row as a drag of its bottom edge does (a drop-down's row keeps what is set).</summary>
		public int Height
		{
			get { return this.Grid != null ? this.Grid.ShownRowHeight(this) : this.height; }
			set { if (this.Grid != null) this.Grid.SizeRow(this, value); else this.height = value; }
		}
		private int height = 20;
		public Activation Activation { get; set; }
		/// <summary>The row's description (a group-by row's says how many of its rows are shown).</summary>
		public virtual string Description { get; set; }
		/// <summary>The appearance of the row's cells (made on first use).</summary>
		public Appearance CellAppearance { get { return this.cellAppearance ?? (this.cellAppearance = new Appearance()); } set { this.cellAppearance = value; } }
		private Appearance cellAppearance;

		public bool HasCellAppearance
		{
			get { return this.cellAppearance != null; }
		}

		public bool IsExpanded
		{
			get { return this.Expanded; }
		}

		/// <summary>Collapses the row and all its descendant rows.</summary>
		public void CollapseAll()
		{
			foreach (RowsCollection childRows in this.ChildRowsCollections)
				childRows.CollapseAll(true);
			this.Expanded = false;
		}

		/// <summary>A change of the row's appearance redraws its grid.</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.Appearance = new Appearance()); }
			set { this.appearance = this.Redrawn(value); }
		}
		private Appearance appearance;
		/// <summary>The row's own spacing above it where set, else its band's, else the layout's override setting.</summary>
		public int RowSpacingBeforeResolved { get { return this.ResolveSpacing(this.RowSpacingBefore, o => o.RowSpacingBefore); } }
		public int RowSpacingAfterResolved { get { return this.ResolveSpacing(this.RowSpacingAfter, o => o.RowSpacingAfter); } }

		private int ResolveSpacing(int own, System.Func<UltraGridOverride, int> part)
		{
			if (own <= 0 && this.Band != null)
				own = part(this.Band.Override) > 0 ? part(this.Band.Override) : this.Band.Layout != null ? part(this.Band.Layout.Override) : 0;
			return System.Math.Max(0, own);
		}
		public int AutoPreviewHeight { get { return 0; } }

		public UIElementBorderStyle BorderStyleCellResolved
		{
			get { return this.Band.BorderStyleCellResolved; }
		}

		/// <summary>The row's own activation unless the cell's is more restrictive.</summary>
		public Activation GetCellActivationResolved(UltraGridColumn column)
		{
			Activation cellActivation = this.cells[column].Activation;
			return cellActivation > this.Activation ? cellActivation : this.Activation;
		}

		public object GetCellValue(UltraGridColumn column)
		{
			return this.cells[column].Value;
		}

		public System.Drawing.Size GetCellSizeResolved(UltraGridColumn column)
		{
			return new System.Drawing.Size(column.Width, this.Height);
		}

		/// <summary>The column's editor; else a check box editor for a true/false column, a text editor for others.</summary>
		public EmbeddableEditorBase GetEditorResolved(UltraGridColumn column)
		{
			return column.EditorResolved;
		}

		public void ResolveAppearance(ref AppearanceData appData, AppearancePropFlags flags)
		{
			this.ResolveAppearance(ref appData, flags, false);
		}

		/// <summary>The row's appearance, then the band's and the layout's row appearance, then window-coloured defaults.</summary>
		public void ResolveAppearance(ref AppearanceData appData, AppearancePropFlags flags, bool autoPreview)
		{
			AppearanceData.Merge(ref appData, this.appearance, ref flags);
			AppearanceData.Merge(ref appData, this.Band.Override.RowAppearance, ref flags);
			if (this.Band.Layout != null)
				AppearanceData.Merge(ref appData, this.Band.Layout.Override.RowAppearance, ref flags);
			AppearanceData.ResolveDefaults(ref appData, System.Drawing.SystemColors.Window, ref flags);
		}

		public void ResolveCellAppearance(UltraGridColumn column, ref AppearanceData appData)
		{
			this.ResolveCellAppearance(column, ref appData, (AppearancePropFlags)(-1L));
		}

		/// <summary>The cell's appearance, the column's cell appearance, the band's and the layout's cell appearance, then the row's.</summary>
		public void ResolveCellAppearance(UltraGridColumn column, ref AppearanceData appData, AppearancePropFlags flags)
		{
			AppearanceData.Merge(ref appData, this.cells[column].Appearance, ref flags);
			AppearanceData.Merge(ref appData, column.CellAppearance, ref flags);
			AppearanceData.Merge(ref appData, this.Band.Override.CellAppearance, ref flags);
			if (this.Band.Layout != null)
				AppearanceData.Merge(ref appData, this.Band.Layout.Override.CellAppearance, ref flags);
			this.ResolveAppearance(ref appData, flags);
		}
		public int RowSpacingAfter { get; set; }
		public int RowSpacingBefore { get; set; }
		public object Tag { get; set; }
		/// <summary>A change of the row selector's appearance redraws its grid.</summary>
		public Appearance RowSelectorAppearance { get { return this.rowSelectorAppearance ?? (this.RowSelectorAppearance = new Appearance()); } set { this.rowSelectorAppearance = this.Redrawn(value); } }
		private Appearance rowSelectorAppearance;
		/// <summary>A change of the preview area's appearance redraws its grid.</summary>
		public Appearance PreviewAppearance { get { return this.previewAppearance ?? (this.PreviewAppearance = new Appearance()); } set { this.previewAppearance = this.Redrawn(value); } }
		private Appearance previewAppearance;

		/// <summary>The appearance, whose changes redraw the row's grid.</summary>
		private Appearance Redrawn(Appearance appearance)
		{
			if (appearance != null)
				appearance.Changed += (sender, e) => { if (this.Grid != null) this.Grid.Invalidate(); };
			return appearance;
		}
		/// <summary>Whether printing starts a new page at this row (UltraGridPrintDocument.OnPrintPage).</summary>
		public bool StartsNewPrintedPage { get; set; }

		/// <summary>Expands the row and all its descendant rows.</summary>
		public void ExpandAll()
		{
			this.Expanded = true;
			foreach (RowsCollection childRows in this.ChildRowsCollections)
				childRows.ExpandAll(true);
		}

		/// <summary>The row's element in the active row scroll region.</summary>
		public UIElement GetUIElement()
		{
			return this.GetUIElement(this.Grid == null ? null : this.Grid.ActiveRowScrollRegion);
		}

		/// <summary>The row's element where the grid shows it (null when the row is not shown).</summary>
		public UIElement GetUIElement(RowScrollRegion rowScrollRegion)
		{
			System.Drawing.Rectangle? rect = this.Grid == null ? null : this.Grid.GetRowRect(this);
			if (rect == null)
				return null;
			return new RowUIElement(this.Grid.DisplayLayout.UIElement, this) { Rect = rect.Value };
		}
		/// <summary>The row's child bands with their rows.</summary>
		public ChildBandsCollection ChildBands
		{
			get { return new ChildBandsCollection(this); }
		}
		public string ToolTipText { get; set; }
		private bool? isCardCompressed;

		/// <summary>Until set, the card of a band whose card style is Compressed is compressed. A change (as the card's caption button does) raises the grid's BeforeCardCompressedStateChanged (a cancel keeps the state) and then AfterCardCompressedStateChanged.</summary>
		public bool IsCardCompressed
		{
			get { return this.isCardCompressed ?? (this.Band != null && this.Band.CardSettings.Style == CardStyle.Compressed); }
			set
			{
				if (value == this.IsCardCompressed)
					return;
				if (this.Grid != null && !this.Grid.OnBeforeCardCompressedStateChanged(this, value ? CardCompressedState.Compressed : CardCompressedState.Expanded))
					return;
				this.isCardCompressed = value;
				if (this.Grid != null)
					this.Grid.OnAfterCardCompressedStateChanged(this);
			}
		}
		/// <summary>Expands each parent row up to the top.</summary>
		public void ExpandAncestors()
		{
			for (UltraGridRow parent = this.ParentRow; parent != null; parent = parent.ParentRow)
				parent.Expanded = true;
		}
	}
}
