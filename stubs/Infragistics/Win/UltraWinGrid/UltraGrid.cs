// Stand-in for the vendor control library (not its code): a data grid: binds to a list (columns from its fields, one row per item, child bands from list fields) and raises its layout, row, selection, activation and error events; drawn plainly as text lines of its rows (a card view band's rows as cards: UltraGrid.CardView.cs), a click activates and selects (cells, or columns by their headers), edits a cell (written back to the list), expands a row by its indicator, sorts by a header and filters by a header drop-down or the filter row.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid : UltraGridBase, ISupportInitialize
	{
		private readonly UltraGridLayout displayLayout = new UltraGridLayout();
		private readonly RowsCollection rows;
		private object dataSource;
		private IList list;
		private UltraGridCell activeCell;

		public UltraGrid()
		{
			this.rows = new RowsCollection(this);
			this.displayLayout.Grid = this;
			this.selected = new Selected(this);
			this.HookGroupByMouse();
			this.HookDataErrorTips();
			this.HookCellDragSelection();
			this.HookColumnSizing();
			this.HookRowSizing();
		}

		public event ErrorEventHandler Error;
		public event CancelEventHandler BeforeCellDeactivate;
		public event EventHandler AfterCellActivate;
		public event CellEventHandler AfterCellListCloseUp;
		public event InitializeLayoutEventHandler InitializeLayout;
		public event CellEventHandler CellChange;
		public event InitializeRowEventHandler InitializeRow;
		public event AfterSelectChangeEventHandler AfterSelectChange;
		public event BeforeSelectChangeEventHandler BeforeSelectChange;
		public event CellEventHandler ClickCellButton;
		public event CellEventHandler AfterCellUpdate;
		public event EventHandler<AfterCardCompressedStateChangedEventArgs> AfterCardCompressedStateChanged;
		public event EventHandler<AfterColPosChangedEventArgs> AfterColPosChanged;
		public event EventHandler<ColScrollRegionEventArgs> AfterColRegionScroll;
		public event EventHandler<ColScrollRegionEventArgs> AfterColRegionSize;
		public event EventHandler<AfterUltraGridPerformActionEventArgs> AfterPerformAction;
		public event EventHandler<RowEventArgs> AfterRowCollapsed;
		public event EventHandler<RowEventArgs> AfterRowExpanded;
		public event EventHandler<AfterRowFilterChangedEventArgs> AfterRowFilterChanged;
		public event EventHandler<RowScrollRegionEventArgs> AfterRowRegionScroll;
		public event EventHandler<RowScrollRegionEventArgs> AfterRowRegionSize;
		public event EventHandler<RowEventArgs> AfterRowResize;
		public event EventHandler<BandEventArgs> AfterSortChange;
		public event EventHandler<AfterSummaryDialogEventArgs> AfterSummaryDialog;
		public event EventHandler<BeforeCardCompressedStateChangedEventArgs> BeforeCardCompressedStateChanged;
		public event EventHandler<BeforeCellUpdateEventArgs> BeforeCellUpdate;
		public event EventHandler<BeforeColumnChooserDisplayedEventArgs> BeforeColumnChooserDisplayed;
		public event CancelEventHandler BeforeEnterEditMode;
		public event EventHandler AfterEnterEditMode;
		public event EventHandler AfterExitEditMode;
		public event CancelEventHandler BeforeRowDeactivate;
		public event BeforeRowEditTemplateDisplayedEventHandler BeforeRowEditTemplateDisplayed;
		public event BeforeRowEditTemplateClosedEventHandler BeforeRowEditTemplateClosed;
		public event AfterRowEditTemplateClosedEventHandler AfterRowEditTemplateClosed;

		/// <summary>Raises BeforeRowEditTemplateDisplayed; true when a handler cancelled.</summary>
		internal bool OnBeforeRowEditTemplateDisplayed(UltraGridRowEditTemplate template)
		{
			BeforeRowEditTemplateDisplayedEventArgs e = new BeforeRowEditTemplateDisplayedEventArgs { Template = template };
			if (this.BeforeRowEditTemplateDisplayed != null)
				this.BeforeRowEditTemplateDisplayed(this, e);
			return e.Cancel;
		}

		/// <summary>Raises BeforeRowEditTemplateClosed; true when a handler cancelled a close that isn't forced.</summary>
		internal bool OnBeforeRowEditTemplateClosed(UltraGridRowEditTemplate template, bool forceClosing)
		{
			BeforeRowEditTemplateClosedEventArgs e = new BeforeRowEditTemplateClosedEventArgs(template, forceClosing);
			if (this.BeforeRowEditTemplateClosed != null)
				this.BeforeRowEditTemplateClosed(this, e);
			return e.Cancel && !forceClosing;
		}

		internal void OnAfterRowEditTemplateClosed(UltraGridRowEditTemplate template)
		{
			if (this.AfterRowEditTemplateClosed != null)
				this.AfterRowEditTemplateClosed(this, new AfterRowEditTemplateClosedEventArgs(template));
		}

		private UltraGridCell lastCellDown;
		private int lastCellDownTime;

		/// <summary>A double click on a cell raises DoubleClickCell and DoubleClickRow (cell area), on a row selector DoubleClickRow (row selector area), on a row's preview line DoubleClickRow (preview area), on a column header DoubleClickHeader (and on a header the user may edit its edit box: UltraGrid.HeaderEditing.cs); on a row of a band that has a row edit template shown on a double click it shows the template for the row.</summary>
		protected override void OnMouseDoubleClick(MouseEventArgs e)
		{
			base.OnMouseDoubleClick(e);
			UltraGridCell cell = e.Button == MouseButtons.Left ? this.GetCellFromPoint(e.Location) : null;
			if (cell != null && this.DoubleClickCell != null)
				this.DoubleClickCell(this, new DoubleClickCellEventArgs { Cell = cell });
			if (cell != null && this.DoubleClickRow != null)
				this.DoubleClickRow(this, new DoubleClickRowEventArgs { Row = cell.Row, RowArea = RowArea.CellArea });
			UltraGridRow selectorRow = cell == null && e.Button == MouseButtons.Left ? this.RowSelectorAt(e.Location) : null;
			if (selectorRow != null && this.DoubleClickRow != null)
				this.DoubleClickRow(this, new DoubleClickRowEventArgs { Row = selectorRow, RowArea = RowArea.RowSelectorArea });
			UltraGridRow previewRow = cell == null && selectorRow == null && e.Button == MouseButtons.Left ? this.PreviewRowAt(e.Location) : null;
			if (previewRow != null && this.DoubleClickRow != null)
				this.DoubleClickRow(this, new DoubleClickRowEventArgs { Row = previewRow, RowArea = RowArea.PreviewArea });
			HeaderBase header = cell == null && selectorRow == null && e.Button == MouseButtons.Left ? this.HeaderAt(e.Location) : null;
			if (header != null && this.DoubleClickHeader != null)
				this.DoubleClickHeader(this, new DoubleClickHeaderEventArgs { Header = header });
			if (cell == null && selectorRow == null && previewRow == null && e.Button == MouseButtons.Left)
				this.OnEditableHeaderDoubleClick(e.Location);
			if (cell != null && cell.Row.Band.RowEditTemplate != null && (this.RowEditTemplateUITypeOf(cell.Row.Band) & RowEditTemplateUIType.OnDoubleClickRow) != 0)
				cell.Row.ShowEditTemplate();
			// A double click on a cell not being edited expands or collapses its row.
			else if (cell != null && !cell.IsInEditMode && this.ShowsExpansionIndicator(cell.Row))
				cell.Row.Expanded = !cell.Row.Expanded;
		}
		public event EventHandler<CancelableRowEventArgs> BeforeRowExpanded;
		public event EventHandler<BeforeRowFilterChangedEventArgs> BeforeRowFilterChanged;
		public event EventHandler<BeforeRowFilterDropDownPopulateEventArgs> BeforeRowFilterDropDownPopulate;
		public event EventHandler<BeforeRowRegionScrollEventArgs> BeforeRowRegionScroll;
		public event EventHandler<BeforeSortChangeEventArgs> BeforeSortChange;
		public event EventHandler<InitializeGroupByRowEventArgs> InitializeGroupByRow;
		public event InitializePrintEventHandler InitializePrint;

		internal void OnInitializePrint(CancelablePrintEventArgs e)
		{
			if (this.InitializePrint != null)
				this.InitializePrint(this, e);
		}
		public event EventHandler<Infragistics.Win.UIElementEventArgs> MouseEnterElement;
		public event EventHandler<Infragistics.Win.UIElementEventArgs> MouseLeaveElement;
		public event EventHandler<Infragistics.Win.PropertyChangedEventArgs> PropertyChanged;
		public event EventHandler<DoubleClickCellEventArgs> DoubleClickCell;
		public event EventHandler<ClickCellEventArgs> ClickCell;
		public event EventHandler<DoubleClickHeaderEventArgs> DoubleClickHeader;
		public event EventHandler<DoubleClickRowEventArgs> DoubleClickRow;
		public event BeforeSummaryDialogEventHandler BeforeSummaryDialog;

		/// <summary>The calculation manager that evaluates the grid's column formulas and formula summaries.</summary>
		public Infragistics.Win.UltraWinCalcManager.UltraCalcManager CalcManager
		{
			get { return this.calcManager; }
			set
			{
				this.calcManager = value;
				if (value != null)
					value.AddGrid(this);
			}
		}

		private Infragistics.Win.UltraWinCalcManager.UltraCalcManager calcManager;
		public bool SupportThemes { get; set; } = true;

		/// <summary>The column's AllowRowSummaries, else its band's override's, else the layout's (Default where none is set).</summary>
		private AllowRowSummaries RowSummariesAllowed(UltraGridColumn column)
		{
			return column.AllowRowSummaries != AllowRowSummaries.Default ? column.AllowRowSummaries
				: column.Band.Override.AllowRowSummaries != AllowRowSummaries.Default ? column.Band.Override.AllowRowSummaries : this.displayLayout.Override.AllowRowSummaries;
		}

		/// <summary>Where the column, else its band, else the layout allows row summaries (of any kind, or by its data type, several or one), its header shows a summary button at its right end.</summary>
		private bool AllowsRowSummaries(UltraGridColumn column)
		{
			AllowRowSummaries allow = this.RowSummariesAllowed(column);
			return allow != AllowRowSummaries.Default && allow != AllowRowSummaries.False;
		}

		/// <summary>A left press on a column header: on its summary button raises BeforeSummaryDialog and, unless cancelled, shows the summary dialog; else selects the column as SelectTypeCol allows (UltraGrid.ColumnSelection.cs).</summary>
		private void OnHeaderMouseDown(Point point)
		{
			foreach (KeyValuePair<HeaderBase, Rectangle> bounds in this.GetHeaderBounds())
			{
				ColumnHeader header = bounds.Key as ColumnHeader;
				if (header == null || !bounds.Value.Contains(point))
					continue;
				if (this.OnHeaderCheckBoxMouseDown(header, bounds.Value, point) || this.OnPinButtonMouseDown(header, bounds.Value, point) || this.OnSwapButtonMouseDown(header, bounds.Value, point))
					return;
				if (this.AllowsRowSummaries(header.Column) && point.X >= bounds.Value.Right - this.LineHeight)
				{
					BeforeSummaryDialogEventArgs e = new BeforeSummaryDialogEventArgs(header.Column);
					if (this.BeforeSummaryDialog != null)
						this.BeforeSummaryDialog(this, e);
					if (!e.Cancel)
						this.ShowSummaryDialog(header.Column);
				}
				else if (this.FilterButtonRect(header.Column, bounds.Value).HasValue && this.FilterButtonRect(header.Column, bounds.Value).Value.Contains(point))
					this.ShowFilterDropDown(header.Column, bounds.Value);
				else if (this.GetHeaderClickAction(header.Band) == HeaderClickAction.SortSingle || this.GetHeaderClickAction(header.Band) == HeaderClickAction.SortMulti || this.SortsExternally(header.Band))
					this.SortByHeader(header.Column, (Control.ModifierKeys & (Keys.Control | Keys.Shift)) != 0);
				else
					this.SelectColumnByClick(header, Control.ModifierKeys);
				this.Invalidate();
				return;
			}
		}

		/// <summary>Raised when a row's changes are committed (UltraGridRow.Update).</summary>
		public event EventHandler<RowEventArgs> AfterRowUpdate;

		internal void OnAfterRowUpdate(RowEventArgs e)
		{
			if (this.AfterRowUpdate != null)
				this.AfterRowUpdate(this, e);
		}

		/// <summary>
		/// Performs the cell navigation actions: the active cell moves to the first or last cell of the grid's top rows, to the next or
		/// previous cell of its row (on into the next or previous row at either end), or to its column's cell in the row above or below.
		/// Returns whether the active cell moved. The clipboard and undo actions and entering and leaving edit mode are performed too.
		/// </summary>
		public bool PerformAction(UltraGridAction action)
		{
			return this.PerformAction(action, false, false);
		}

		public bool PerformAction(UltraGridAction action, bool shift, bool control)
		{
			// The clipboard and undo actions work on the selected (else active) cells, then raise AfterPerformAction.
			if (action == UltraGridAction.Copy || action == UltraGridAction.Cut || action == UltraGridAction.Paste || action == UltraGridAction.Undo || action == UltraGridAction.Redo || action == UltraGridAction.DeleteCells)
			{
				bool done = this.MultiCellOperations.Perform(action);
				if (this.AfterPerformAction != null)
					this.AfterPerformAction(this, new AfterUltraGridPerformActionEventArgs { UltraGridAction = action });
				return done;
			}
			// Entering edit mode on the active cell asks BeforeEnterEditMode first; a cancel keeps the cell out of edit mode.
			if (action == UltraGridAction.EnterEditMode)
			{
				// A shown cell that takes edits gets its edit control (a check box cell isn't toggled by this).
				UltraGridCell editable = this.activeCell;
				if (editable != null && !editable.IsInEditMode && editable.CanEnterEditMode && !(editable.EditorResolved is CheckEditor) && editable.Column.Style != ColumnStyle.Button && this.GetCellRect(editable) != null)
					return this.BeginCellEdit(editable, null);
				CancelEventArgs enter = new CancelEventArgs();
				if (this.activeCell != null && this.BeforeEnterEditMode != null)
					this.BeforeEnterEditMode(this, enter);
				bool entered = this.activeCell != null && !enter.Cancel;
				// A cell that takes edits goes into edit mode, and AfterEnterEditMode follows.
				if (entered && !this.activeCell.IsInEditMode && this.activeCell.EnterEditMode() && this.AfterEnterEditMode != null)
					this.AfterEnterEditMode(this, EventArgs.Empty);
				return entered;
			}
			if (action == UltraGridAction.ExitEditMode && this.editControl != null)
			{
				this.EndCellEdit(true);
				return true;
			}
			if (action == UltraGridAction.ExitEditMode)
			{
				if (this.activeCell == null || !this.activeCell.IsInEditMode)
					return false;
				this.activeCell.ExitEditMode();
				if (this.AfterExitEditMode != null)
					this.AfterExitEditMode(this, EventArgs.Empty);
				return true;
			}
			// Expands the active row, or collapses it when expanded.
			if (action == UltraGridAction.ToggleRowExpansion)
			{
				if (this.activeRow == null)
					return false;
				this.activeRow.Expanded = !this.activeRow.Expanded;
				return true;
			}
			UltraGridCell target = null;
			UltraGridCell cell = this.activeCell;
			if (action == UltraGridAction.FirstCellInGrid && this.rows.Count > 0)
				target = this.rows[0].Cells[0];
			else if (action == UltraGridAction.LastCellInGrid && this.rows.Count > 0)
				target = this.rows[this.rows.Count - 1].Cells[this.rows[this.rows.Count - 1].Band.Columns.Count - 1];
			else if (cell != null)
			{
				// The next or previous cell is that of the shown columns in their shown order.
				List<UltraGridColumn> columns = this.CellOrder(cell.Row.Band);
				int column = columns.IndexOf(cell.Column);
				int lastColumn = columns.Count - 1;
				UltraGridRow next = cell.Row.GetSibling(SiblingRow.Next);
				UltraGridRow previous = cell.Row.GetSibling(SiblingRow.Previous);
				AllowAddNew addNew = this.GetAllowAddNew(cell.Row.Band);
				if (action == UltraGridAction.NextCellByTab && column == lastColumn && cell.Row.ParentCollection != null && cell.Row.ParentCollection.AddRow == cell.Row && addNew != AllowAddNew.No && addNew != AllowAddNew.Yes)
				{
					// Tab from the last cell of a row added from the add row commits it and goes on to the add row shown afresh (a refused commit stays in the cell).
					cell.Row.HasPendingUpdate = false;
					if (cell.Row.Update())
						target = cell.Row.ParentCollection.TemplateAddRow.Cells[columns[0]];
				}
				// Tab from the last cell of the last row goes on to the add row (of rows that aren't a group's).
				else if (action == UltraGridAction.NextCellByTab && column == lastColumn && next == null && cell.Row.ListObject != null && cell.Row.ParentCollection != null && cell.Row.ParentCollection.GroupSource == null && addNew != AllowAddNew.No && addNew != AllowAddNew.Yes)
					target = (cell.Row.ParentCollection.AddRow ?? cell.Row.ParentCollection.TemplateAddRow).Cells[columns[0]];
				else if (action == UltraGridAction.NextCell || action == UltraGridAction.NextCellByTab || action == UltraGridAction.PrevCell || action == UltraGridAction.PrevCellByTab)
				{
					int step = action == UltraGridAction.NextCell || action == UltraGridAction.NextCellByTab ? 1 : -1;
					if (column + step >= 0 && column + step <= lastColumn)
						target = cell.Row.Cells[columns[column + step]];
					else
					{
						// Past the row's end the next (previous) row is the one the grid shows below (above) it, child rows included; its band's first (last) shown cell.
						List<UltraGridRow> shown = this.ShownDataRows();
						int at = shown.IndexOf(cell.Row);
						UltraGridRow row = at < 0 ? (step > 0 ? next : previous) : at + step >= 0 && at + step < shown.Count ? shown[at + step] : null;
						List<UltraGridColumn> rowColumns = row == null ? null : this.CellOrder(row.Band);
						if (row != null && rowColumns.Count > 0)
							target = row.Cells[rowColumns[step > 0 ? 0 : rowColumns.Count - 1]];
					}
				}
				else if (action == UltraGridAction.AboveCell || action == UltraGridAction.BelowCell)
				{
					// The cell above (below) is in the band's row the grid shows next above (below) it, under this parent or another; rows of other bands are passed over.
					int step = action == UltraGridAction.BelowCell ? 1 : -1;
					List<UltraGridRow> shown = this.ShownDataRows();
					int at = shown.IndexOf(cell.Row);
					UltraGridRow row = at < 0 ? (step > 0 ? next : previous)
						: (step > 0 ? shown.Skip(at + 1) : shown.Take(at).Reverse()).FirstOrDefault(r => r.Band == cell.Row.Band);
					target = row == null ? null : row.Cells[cell.Column];
				}
			}
			if (target == null)
				return false;
			this.ActiveCell = target;
			// The cell made active is scrolled into view sideways, as the row is (by the least distance).
			if (this.activeCell == target)
				this.ScrollColumnIntoView(target.Column, false);
			return this.activeCell == target;
		}

		/// <summary>Raises BeforeRowExpanded for a row about to expand; false when a handler cancelled it.</summary>
		internal bool OnBeforeRowExpandChange(UltraGridRow row, bool expanding)
		{
			if (!expanding || this.BeforeRowExpanded == null)
				return true;
			CancelableRowEventArgs e = new CancelableRowEventArgs { Row = row };
			this.BeforeRowExpanded(this, e);
			return !e.Cancel;
		}

		/// <summary>Raises AfterRowExpanded or AfterRowCollapsed and redraws.</summary>
		internal void OnAfterRowExpandChange(UltraGridRow row, bool expanded)
		{
			EventHandler<RowEventArgs> handler = expanded ? this.AfterRowExpanded : this.AfterRowCollapsed;
			if (handler != null)
				handler(this, new RowEventArgs { Row = row });
			this.Invalidate();
		}

		/// <summary>The first or last top row (null when there are none).</summary>
		public UltraGridRow GetRow(ChildRow child)
		{
			if (this.rows.Count == 0)
				return null;
			return this.rows[child == ChildRow.First ? 0 : this.rows.Count - 1];
		}

		internal void OnAfterCellUpdate(CellEventArgs e)
		{
			if (this.AfterCellUpdate != null)
				this.AfterCellUpdate(this, e);
		}

		private readonly Selected selected;
		private UltraGridRow activeRow;
		private string dataMember = string.Empty;

		public DefaultableBoolean UseFlatMode { get; set; }
		public TextRenderingMode TextRenderingMode { get; set; }
		/// <summary>Setting it repaints the grid, which asks the new filter.</summary>
		public IUIElementDrawFilter DrawFilter { get { return this.drawFilter; } set { this.drawFilter = value; this.Invalidate(); } }
		private IUIElementDrawFilter drawFilter;
		/// <summary>Asked before and after the grid's header, group-by row and preview elements get their children (a caption's or a preview's text element, a group-by row's indicator and text).</summary>
		public IUIElementCreationFilter CreationFilter { get; set; }
		/// <summary>Setting it repaints the grid (its layout's background picture is set with it).</summary>
		public AlphaBlendMode AlphaBlendMode
		{
			get { return this.alphaBlendMode; }
			set { this.alphaBlendMode = value; this.Invalidate(); }
		}
		private AlphaBlendMode alphaBlendMode;

		public RowScrollRegion ActiveRowScrollRegion { get { return this.activeRowScrollRegion ?? (this.activeRowScrollRegion = new RowScrollRegion { Layout = this.DisplayLayout }); } }
		private RowScrollRegion activeRowScrollRegion;
		public ColScrollRegion ActiveColScrollRegion { get { return this.activeColScrollRegion ?? (this.activeColScrollRegion = new ColScrollRegion { Grid = this }); } }
		private ColScrollRegion activeColScrollRegion;

		public Selected Selected
		{
			get { return this.selected; }
		}

		/// <summary>The row set active, else the row of the active cell.</summary>
		public UltraGridRow ActiveRow
		{
			get { return this.activeRow ?? (this.activeCell == null ? null : this.activeCell.Row); }
			set
			{
				if (value == this.ActiveRow)
				{
					this.activeRow = value;
					return;
				}
				// BeforeRowDeactivate can keep the row active. Leaving a row writes its changes (UltraGridRow.Update); a child row made active shows under its expanded parents.
				if (!this.OnBeforeRowDeactivate())
					return;
				UltraGridRow previous = this.ActiveRow;
				if (previous != null && IsFilterRow(previous))
					this.ApplyPendingFilters(previous);
				if (previous != null && previous.HasPendingUpdate)
				{
					previous.HasPendingUpdate = false;
					previous.Update();
				}
				// The active cell doesn't stay in the row left behind.
				if (this.activeCell != null && this.activeCell.Row != value)
					this.ActiveCell = null;
				this.activeRow = value;
				this.Redraw();
				if (value == null)
					return;
				value.ExpandAncestors();
				this.ScrollRowIntoView(value);
				// A row not yet in the binding context's list (one just added, not committed) leaves its position as it is.
				if (this.currencyManager != null && value.ParentCollection == this.rows && value.ListObject != null && this.currencyManager.Position != value.ListIndex && value.ListIndex < this.currencyManager.Count)
					this.currencyManager.Position = value.ListIndex;
				if (this.EventManager.IsEnabled(GridEventIds.AfterRowActivate) && this.AfterRowActivate != null)
					this.AfterRowActivate(this, EventArgs.Empty);
			}
		}

		/// <summary>Raised when another row becomes active (unless the event manager has it turned off).</summary>
		public event EventHandler AfterRowActivate;
		public event InitializeTemplateAddRowEventHandler InitializeTemplateAddRow;

		public GridEventManager EventManager { get; } = new GridEventManager();

		/// <summary>The binding context's position in the bound list: its changes activate the row there, and an activated row moves it.</summary>
		private CurrencyManager currencyManager;

		private void OnCurrencyManagerPositionChanged(object sender, EventArgs e)
		{
			int position = this.currencyManager.Position;
			if (position >= 0 && position < this.rows.Count && !this.rows.IsGroupByRows)
				this.ActiveRow = this.rows.FindRow(this.rows.List[position]);
		}

		/// <summary>Follows the binding context's position of the data source (when the grid has a binding context): the row at its position is active once bound.</summary>
		private void BindCurrencyManager()
		{
			if (this.currencyManager != null)
				this.currencyManager.PositionChanged -= this.OnCurrencyManagerPositionChanged;
			this.currencyManager = this.dataSource != null && this.BindingContext != null ? this.BindingContext[this.dataSource, this.BoundMember] as CurrencyManager : null;
			if (this.currencyManager == null)
				return;
			this.currencyManager.PositionChanged += this.OnCurrencyManagerPositionChanged;
			this.OnCurrencyManagerPositionChanged(this.currencyManager, EventArgs.Empty);
		}

		/// <summary>Where the layout offers an add row, raises InitializeTemplateAddRow for the rows' template add row, a row of no list object (its cells keep what is set and go to the row a first edit adds).</summary>
		private void InitializeTemplateRow()
		{
			this.InitializeTemplateRow(this.rows);
		}

		private void InitializeTemplateRow(RowsCollection rows)
		{
			UltraGridRow templateRow = rows.TemplateAddRow;
			if (rows.List == null || templateRow == null || this.InitializeTemplateAddRow == null)
				return;
			foreach (UltraGridColumn column in rows.Band.Columns)
				if (column.DefaultCellValue != null)
					templateRow.Cells[column].Value = column.DefaultCellValue;
			this.InitializeTemplateAddRow(this, new InitializeTemplateAddRowEventArgs(templateRow));
		}

		public string DataMember
		{
			get { return this.dataMember; }
			set { this.dataMember = value; }
		}

		/// <summary>Keeps the data member and binds to the data source.</summary>
		public void SetDataBinding(object dataSource, string dataMember)
		{
			this.dataMember = dataMember;
			// Binding again what is bound binds afresh.
			if (dataSource != null && dataSource == this.dataSource && !this.initializing)
				this.Bind();
			else
				this.DataSource = dataSource;
		}

		/// <summary>Raises BeforeSelectChange; true when a handler cancelled the change.</summary>
		internal bool OnBeforeSelectChange(BeforeSelectChangeEventArgs e)
		{
			if (this.BeforeSelectChange != null)
				this.BeforeSelectChange(this, e);
			return e.Cancel;
		}

		internal void OnAfterSelectChange(AfterSelectChangeEventArgs e)
		{
			this.Invalidate();
			if (this.AfterSelectChange != null)
				this.AfterSelectChange(this, e);
		}

		/// <summary>Raises InitializeRow for each row, and for the rows of its group-by rows; a row's child rows get theirs when they are first made.</summary>
		internal void InitializeRows(RowsCollection rows)
		{
			foreach (UltraGridRow row in rows)
			{
				if (this.InitializeRow != null && !row.IsGroupByRow)
					this.InitializeRow(this, new InitializeRowEventArgs(row, false));
				if (row.IsGroupByRow)
					this.InitializeRows(((UltraGridGroupByRow)row).Rows);
			}
		}

		private readonly System.Collections.Generic.Dictionary<string, UltraGridRowEditTemplate> childBandTemplates = new System.Collections.Generic.Dictionary<string, UltraGridRowEditTemplate>();

		/// <summary>Adds a column for each field of the band's list items; a field holding a list becomes a child band.</summary>
		private void AddColumns(UltraGridBand band, PropertyDescriptor[] listAccessors)
		{
			foreach (PropertyDescriptor property in this.GetListItemFields(listAccessors))
			{
				// The designer's column for the field takes it (for a child list, as its chaptered column).
				bool designerColumn = band.Columns.Exists(property.Name) && band.Columns[property.Name].IsDesignerColumn;
				if (designerColumn)
					band.Columns[property.Name].Property = property;
				if (UltraGridColumn.HoldsChildList(property))
				{
					UltraGridBand childBand = new UltraGridBand();
					childBand.Key = property.Name;
					childBand.ParentBand = band;
					childBand.ChildProperty = property;
					UltraGridRowEditTemplate template;
					if (this.childBandTemplates.TryGetValue(property.Name, out template))
						childBand.RowEditTemplate = template;
					this.displayLayout.Bands.Add(childBand);
					PropertyDescriptor[] childAccessors = new PropertyDescriptor[listAccessors == null ? 1 : listAccessors.Length + 1];
					if (listAccessors != null)
						listAccessors.CopyTo(childAccessors, 0);
					childAccessors[childAccessors.Length - 1] = property;
					this.AddColumns(childBand, childAccessors);
				}
				else if (!designerColumn)
					band.Columns.Add(new UltraGridColumn(band, property.Name, property));
			}
		}

		/// <summary>A reset of the bound list rebuilds the rows (the selection is dropped) and raises InitializeRow for them; any other change is drawn.</summary>
		private void OnListChanged(object sender, ListChangedEventArgs e)
		{
			// The calc manager's formulas follow the list's changes.
			if (this.calcManager != null)
				this.calcManager.OnGridChanged(this);
			UltraGridRow.FilterInputVersion++;
			if (e.ListChangedType != ListChangedType.ItemChanged)
				this.ListVersion++;
			if (e.ListChangedType != ListChangedType.Reset)
			{
				this.Invalidate();
				return;
			}
			this.rows.Reset();
			this.selected.Cells.Reset();
			this.activeRow = null;
			this.InitializeRows(this.rows);
			this.InitializeTemplateRow();
			this.Invalidate();
		}

		public UltraGridLayout DisplayLayout
		{
			get { return this.displayLayout; }
		}

		/// <summary>Setting it binds the grid: band 0 gets a column per field (a field holding a list becomes a child band), the rows follow the list, InitializeLayout and then InitializeRow for each row are raised.</summary>
		public object DataSource
		{
			get { return this.dataSource; }
			set
			{
				// The list bound already, set again (same member), keeps the layout: its rows are read afresh, as on a reset of the list.
				if (value != null && value == this.dataSource && this.list is IBindingList && !this.initializing && this.dataMember == this.boundDataMember)
				{
					this.OnListChanged(this.list, new ListChangedEventArgs(ListChangedType.Reset, -1));
					return;
				}
				this.dataSource = value;
				if (this.initializing)
					this.bindPending = true;
				else
					this.Bind();
			}
		}

		public RowsCollection Rows
		{
			get { return this.rows; }
		}

		/// <summary>Changing it raises BeforeCellDeactivate (a cancel keeps the current cell) and then AfterCellActivate.</summary>
		public UltraGridCell ActiveCell
		{
			get { return this.activeCell; }
			set
			{
				if (value == this.activeCell)
					return;
				if (this.activeCell != null)
				{
					CancelEventArgs e = new CancelEventArgs();
					if (this.BeforeCellDeactivate != null)
						this.BeforeCellDeactivate(this, e);
					if (e.Cancel)
						return;
				}
				if (value != null && value.Row != this.ActiveRow && !this.OnBeforeRowDeactivate())
					return;
				this.EndCellEdit(true);
				this.activeCell = value;
				// The active row follows the active cell (BeforeRowDeactivate was asked above).
				if (value != null)
				{
					this.rowDeactivateAsked = true;
					try { this.ActiveRow = value.Row; }
					finally { this.rowDeactivateAsked = false; }
				}
				this.Redraw();
				if (value != null && this.AfterCellActivate != null)
					this.AfterCellActivate(this, EventArgs.Empty);
			}
		}

		internal IList List
		{
			get { return this.list; }
		}

		private bool initializing;
		private bool bindPending;

		/// <summary>Until EndInit a DataSource set is kept and bound then (the designer sets it before the data source has its columns).</summary>
		public void BeginInit()
		{
			this.initializing = true;
		}

		public void EndInit()
		{
			this.initializing = false;
			if (this.bindPending)
			{
				this.bindPending = false;
				this.Bind();
			}
		}

		private MultiCellOperationManager multiCellOperations;

		private MultiCellOperationManager MultiCellOperations
		{
			get { return this.multiCellOperations ?? (this.multiCellOperations = new MultiCellOperationManager(this)); }
		}

		public GridKeyActionMappings KeyActionMappings { get; } = new GridKeyActionMappings();

		/// <summary>The state bits the key action mappings test (active cell, selected cells, undo/redo, clipboard text).</summary>
		public long CurrentState
		{
			get
			{
				UltraGridState state = UltraGridState.None;
				if (this.ActiveCell != null)
					state |= UltraGridState.Cell;
				if (this.Selected.Cells.Count > 0)
					state |= UltraGridState.CellsSelected;
				if (this.multiCellOperations != null && this.multiCellOperations.CanUndo)
					state |= UltraGridState.CanUndo;
				if (this.multiCellOperations != null && this.multiCellOperations.CanRedo)
					state |= UltraGridState.CanRedo;
				if (!string.IsNullOrEmpty(MultiCellOperationManager.CopiedText))
					state |= UltraGridState.ClipboardHasText;
				return (long)state;
			}
		}

		/// <summary>Writes pending edits of the current row to the data source.</summary>
		public void UpdateData()
		{
			if (this.currencyManager != null)
				this.currencyManager.EndCurrentEdit();
		}

		private int updateCount;

		/// <summary>Holds off painting until the matching EndUpdate.</summary>
		public void BeginUpdate()
		{
			this.updateCount++;
		}

		/// <summary>Ends an update; the last one repaints the grid.</summary>
		public void EndUpdate()
		{
			if (this.updateCount > 0)
				this.updateCount--;
			if (this.updateCount == 0)
				this.Invalidate();
		}

		internal bool OnBeforeCardCompressedStateChanged(UltraGridRow row, CardCompressedState newState)
		{
			BeforeCardCompressedStateChangedEventArgs e = new BeforeCardCompressedStateChangedEventArgs { NewCompressedState = newState };
			if (this.BeforeCardCompressedStateChanged != null)
				this.BeforeCardCompressedStateChanged(this, e);
			return !e.Cancel;
		}

		internal void OnAfterCardCompressedStateChanged(UltraGridRow row)
		{
			this.Invalidate();
			if (this.AfterCardCompressedStateChanged != null)
				this.AfterCardCompressedStateChanged(this, new AfterCardCompressedStateChangedEventArgs { Row = row });
		}

		/// <summary>Raises PropertyChanged for a change of a setting of the grid's layout.</summary>
		internal void OnPropertyChanged(Infragistics.Shared.PropChangeInfo changeInfo)
		{
			if (this.PropertyChanged != null)
				this.PropertyChanged(this, new Infragistics.Win.PropertyChangedEventArgs(changeInfo));
		}

		internal void OnMultiCellOperationError(Exception exception, MultiCellOperationErrorInfo info)
		{
			this.OnError(new ErrorEventArgs(exception, info));
		}

		internal void OnError(ErrorEventArgs e)
		{
			if (this.Error != null)
				this.Error(this, e);
		}

		/// <summary>A value entered that its cell refuses: raises Error (a data error) and, unless a handler cancels, shows the grid's own message.</summary>
		internal void OnDataError(Exception exception)
		{
			ErrorEventArgs e = new ErrorEventArgs(exception) { ErrorType = ErrorType.Data };
			this.OnError(e);
			if (!e.Cancel)
				this.ShowDataErrorMessage(exception);
		}

		/// <summary>The grid's own message for a value its cell refuses.</summary>
		private void ShowDataErrorMessage(Exception exception)
		{
			// The message can show from inside a mouse press: the grid lets the mouse go, so the form's controls get their clicks after it.
			this.Capture = false;
			MessageBox.Show(this.FindForm(), "The value could not be saved: " + exception.Message, "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
		}

		internal bool DeleteRow(UltraGridRow row)
		{
			DeleteListObject(row.ListObject);
			if (this.activeCell != null && this.activeCell.Row == row)
				this.activeCell = null;
			return true;
		}

		private void DeleteListObject(object listObject)
		{
			System.Data.DataRowView view = listObject as System.Data.DataRowView;
			Infragistics.Win.UltraWinDataSource.UltraDataRow dataRow = listObject as Infragistics.Win.UltraWinDataSource.UltraDataRow;
			if (view != null)
				view.Delete();
			else if (dataRow != null)
				dataRow.ParentCollection.Remove(dataRow);
			else if (this.list != null)
				this.list.Remove(listObject);
		}

		/// <summary>The data member bound: a data set with none set binds its first table.</summary>
		private string BoundMember
		{
			get
			{
				System.Data.DataSet dataSet = this.dataSource as System.Data.DataSet;
				if (string.IsNullOrEmpty(this.dataMember) && dataSet != null && dataSet.Tables.Count > 0)
					return dataSet.Tables[0].TableName;
				// A member that names the source's own top list (an UltraDataSource's root band) binds that list.
				ITypedList topList = this.dataSource == null || dataSet != null ? null : ListBindingHelper.GetList(this.dataSource) as ITypedList;
				if (!string.IsNullOrEmpty(this.dataMember) && topList != null && topList.GetListName(null) == this.dataMember)
					return string.Empty;
				return this.dataMember ?? string.Empty;
			}
		}

		/// <summary>Whether a list was bound before; the data member last bound.</summary>
		private bool boundOnce;
		private string boundDataMember;

		private void Bind()
		{
			this.boundDataMember = this.dataMember;
			if (this.list is IBindingList)
				((IBindingList)this.list).ListChanged -= this.OnListChanged;
			this.list = this.dataSource == null ? null : ListBindingHelper.GetList(this.dataSource, this.BoundMember) as IList;
			UltraGridBand band = this.displayLayout.Bands[0];
			band.Columns.ClearBound();
			// The row edit templates of the child bands (the designer's) go to the bound child bands of the same key.
			foreach (UltraGridBand childBand in this.displayLayout.Bands)
				if (childBand != band && childBand.Key != null && childBand.RowEditTemplate != null)
					this.childBandTemplates[childBand.Key] = childBand.RowEditTemplate;
			this.displayLayout.Bands.RemoveChildBands();
			this.rows.Reset();
			// A new binding shows its rows from the top.
			this.scrollOffset = 0;
			this.activeCell = null;
			this.activeRow = null;
			this.selected.Cells.Reset();
			if (this.list != null)
			{
				ITypedList typedList = this.list as ITypedList;
				string listName = typedList != null ? typedList.GetListName(null) : ListBindingHelper.GetListName(this.list, null);
				// A list with no name leaves the band the key it has (the designer's band key); a list of another name than the band's,
				// bound after another list, starts the band afresh, as the earlier layout's columns are not for it.
				if (this.boundOnce && !string.IsNullOrEmpty(listName) && listName != band.Key)
				{
					band.Columns.Clear();
					band.SortedColumns.Clear();
				}
				this.boundOnce = true;
				if (!string.IsNullOrEmpty(listName) || band.Key == null)
					band.Key = listName;
				this.AddColumns(band, null);
				if (this.list is IBindingList)
					((IBindingList)this.list).ListChanged += this.OnListChanged;
			}
			// A docked grid bound once its form's window is made (e.g. in Load) has its docked size, as on Windows, for a layout sized by it.
			if (this.Dock != DockStyle.None && this.Parent != null && this.Parent.IsHandleCreated)
				this.Parent.PerformLayout();
			if (this.InitializeLayout != null)
				this.InitializeLayout(this, new InitializeLayoutEventArgs(this.displayLayout));
			this.InitializeRows(this.rows);
			this.InitializeTemplateRow();
			this.BindCurrencyManager();
			this.SyncUIElement();
			this.Invalidate();
			if (this.calcManager != null)
				this.calcManager.OnGridChanged(this);
		}

		/// <summary>Set by the grid when an editor took the last key press; cleared when a header edit ends.</summary>
		internal bool editorWantedLastKeyDown;

		public event AfterHeaderExitEditModeEventHandler AfterHeaderExitEditMode;

		private System.Windows.Forms.TextBox headerEditBox;

		/// <summary>The schema last enforced, compiled (entered values are checked against it: UltraGrid.Xsd.cs).</summary>
		private System.Xml.Schema.XmlSchemaSet xsdConstraints;

		public void EnforceXsdConstraints(System.IO.Stream schemaStream)
		{
			this.xsdConstraints = new System.Xml.Schema.XmlSchemaSet();
			this.xsdConstraints.Add(System.Xml.Schema.XmlSchema.Read(schemaStream, null));
			this.xsdConstraints.Compile();
		}

		public void ClearXsdConstraints()
		{
			this.xsdConstraints = null;
		}

		/// <summary>Puts the header into edit mode: a plain text box over the grid holds its caption; Enter or leaving the box keeps the typed caption, Escape drops it, and the layout then raises AfterHeaderExitEditMode.</summary>
		public void EditHeader(HeaderBase header)
		{
			if (header == null)
				throw new ArgumentNullException("header");
			this.EndHeaderEdit(true);
			// Only the kinds of header the override lets the user edit (UltraGrid.HeaderEditing.cs).
			if (!this.AllowsHeaderEditing(header))
				return;
			this.DisplayLayout.ActiveHeader = header;
			System.Windows.Forms.TextBox box = new System.Windows.Forms.TextBox();
			box.Text = ShownCaption(header);
			box.Bounds = new System.Drawing.Rectangle(0, 0, 200, 20);
			// Over the header where the grid shows it.
			foreach (KeyValuePair<HeaderBase, Rectangle> shown in this.GetHeaderBounds())
				if (shown.Key == header && shown.Value.Width > 0)
					box.Bounds = shown.Value;
			Rectangle? bandOrGroupHeader = this.BandOrGroupHeaderRect(header);
			if (bandOrGroupHeader.HasValue)
				box.Bounds = bandOrGroupHeader.Value;
			box.KeyDown += (s, e) =>
			{
				if (e.KeyCode == System.Windows.Forms.Keys.Enter)
					this.EndHeaderEdit(true);
				else if (e.KeyCode == System.Windows.Forms.Keys.Escape)
					this.EndHeaderEdit(false);
			};
			box.Leave += (s, e) => this.EndHeaderEdit(true);
			this.headerEditBox = box;
			this.Controls.Add(box);
			box.Focus();
		}

		/// <summary>Ends a header edit begun by EditHeader, keeping (commit) or dropping the typed caption.</summary>
		internal void EndHeaderEdit(bool commit)
		{
			System.Windows.Forms.TextBox box = this.headerEditBox;
			if (box == null)
				return;
			this.headerEditBox = null;
			HeaderBase header = this.DisplayLayout.ActiveHeader;
			if (commit && header != null)
				header.Caption = box.Text;
			this.Controls.Remove(box);
			box.Dispose();
			this.DisplayLayout.OnHeaderEditorAfterExitEditMode(this, EventArgs.Empty);
			this.DisplayLayout.ActiveHeader = null;
			this.Invalidate();
		}

		/// <summary>Raises the grid event of the id (only AfterHeaderExitEditMode is raised here).</summary>
		internal void FireEvent(GridEventIds id, EventArgs e)
		{
			if (id == GridEventIds.AfterHeaderExitEditMode && this.AfterHeaderExitEditMode != null)
				this.AfterHeaderExitEditMode(this, (AfterHeaderExitEditModeEventArgs)e);
		}

		private System.Collections.Generic.IEnumerator<bool> asyncExport;
		private bool asyncExportCancelRequested;

		/// <summary>Exports the grid through the exporter: BeginExport with the layout, ProcessRow for each row of the bands shown (parents before their children, as the exporter's ProcessRowParams allow), then EndExport. The stand-in exports its display layout itself (no separate print copy), so print rows and columns are the grid's own; band visibility the exporter changes is restored at the end.</summary>
		public void Export(IUltraGridExporter exporter)
		{
			if (exporter == null)
				throw new ArgumentNullException("exporter");
			System.Collections.Generic.IEnumerator<bool> steps = this.ExportSteps(exporter);
			while (steps.MoveNext())
			{
			}
		}

		/// <summary>Like Export, one row at a time from the message loop (at once when the grid has no window yet); CancelAsynchronousExport ends it early.</summary>
		public void ExportAsync(IUltraGridExporter exporter)
		{
			if (exporter == null)
				throw new ArgumentNullException("exporter");
			if (!this.IsHandleCreated)
			{
				this.Export(exporter);
				return;
			}
			this.asyncExportCancelRequested = false;
			this.asyncExport = this.ExportSteps(exporter);
			this.BeginInvoke(new MethodInvoker(this.ExportAsyncStep));
		}

		/// <summary>Ends a running asynchronous export; its exporter gets EndExport with cancelled set.</summary>
		public void CancelAsynchronousExport()
		{
			if (this.asyncExport != null)
				this.asyncExportCancelRequested = true;
		}

		private void ExportAsyncStep()
		{
			if (this.asyncExport == null)
				return;
			if (this.asyncExport.MoveNext())
				this.BeginInvoke(new MethodInvoker(this.ExportAsyncStep));
			else
				this.asyncExport = null;
		}

		private System.Collections.Generic.IEnumerator<bool> ExportSteps(IUltraGridExporter exporter)
		{
			UltraGridLayout layout = this.DisplayLayout;
			System.Collections.Generic.List<bool> bandsHidden = new System.Collections.Generic.List<bool>();
			foreach (UltraGridBand band in layout.Bands)
				bandsHidden.Add(band.Hidden);
			int maxBandDepth = layout.MaxBandDepth;
			bool cancelled = false;
			try
			{
				exporter.BeginExport(layout, this.Rows);
				bool[] terminated = new bool[1];
				foreach (bool step in this.ExportRows(exporter, this.Rows, terminated))
				{
					yield return true;
					if (this.asyncExportCancelRequested)
						break;
				}
				cancelled = terminated[0] || this.asyncExportCancelRequested;
			}
			finally
			{
				this.asyncExportCancelRequested = false;
				for (int i = 0; i < bandsHidden.Count && i < layout.Bands.Count; i++)
					layout.Bands[i].Hidden = bandsHidden[i];
				layout.MaxBandDepth = maxBandDepth;
			}
			exporter.EndExport(cancelled);
		}

		private System.Collections.Generic.IEnumerable<bool> ExportRows(IUltraGridExporter exporter, RowsCollection rows, bool[] terminated)
		{
			if (rows.Band.HiddenResolved)
				yield break;
			foreach (UltraGridRow row in rows)
			{
				ProcessRowParams processRowParams = new ProcessRowParams();
				exporter.ProcessRow(row, processRowParams);
				yield return true;
				if (processRowParams.TerminateExport)
				{
					terminated[0] = true;
					yield break;
				}
				if (!processRowParams.SkipDescendants)
				{
					foreach (RowsCollection childRows in row.ChildRowsCollections)
					{
						foreach (bool step in this.ExportRows(exporter, childRows, terminated))
							yield return step;
						if (terminated[0])
							yield break;
					}
				}
				if (processRowParams.SkipSiblings)
					yield break;
			}
		}

		/// <summary>The grid's own row: the stand-in exports and prints its display rows themselves.</summary>
		public UltraGridRow GetRowFromPrintRow(UltraGridRow printRow)
		{
			return printRow;
		}

		public UltraGridRow GetPrintRowFromRow(UltraGridRow row, UltraGridLayout printLayout, bool create)
		{
			return row;
		}

		public UltraGridColumn GetColumnFromPrintColumn(UltraGridColumn printColumn)
		{
			return printColumn;
		}

		public RowsCollection GetRowsFromPrintRows(RowsCollection printRows, bool create)
		{
			return printRows;
		}

		public SummarySettings GetSummarySettingsFromPrintSummarySettings(SummarySettings printSummarySettings)
		{
			return printSummarySettings;
		}

		// Plain drawing: one text line of fixed height per shown row (more where a row sizes to its multiline cells; an expanded row's child rows
		// follow it, indented by band), its shown cells side by side sharing the width; a line of
		// column captions above the rows of a band that shows column headers. The mouse wheel
		// scrolls.
		internal const int BandIndent = 16;
		private int scrollOffset;

		/// <summary>A text line (headers and other lines; a row is at least as high, RowHeight).</summary>
		internal int LineHeight
		{
			// Under touch metrics a line is half as high again.
			get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, this.Font.Height + 6); }
		}

		/// <summary>The height of all the grid's lines (what a grid that draws a cell needs to show its rows).</summary>
		internal int ContentHeight
		{
			get { this.GetLines(); return this.LinesHeight + 2; }
		}

		/// <summary>The lines shown, top to bottom: a RowsCollection stands for the caption line of its band, an UltraGridRow for a row, a List&lt;SummaryValue&gt; for a summary line.</summary>
		private List<object> GetLines()
		{
			if (this.heldLines != null)
				return this.heldLines;
			// A grid of very many lines lays them out again only after something that changes them (UltraGrid.KeptLines.cs).
			List<object> lines = this.KeptLines();
			if (lines != null)
				return this.ScrollToWholeLines(lines);
			lines = new List<object>();
			this.rowHeights.Clear();
			this.childBandStarts.Clear();
			this.childBandEnds.Clear();
			this.lineHeight = this.LineHeight;
			this.AddCaptionLine(lines);
			this.AddGroupByBoxLines(lines);
			this.AddAddNewBoxLines(lines);
			int top = lines.Count;
			AddLines(this.rows, lines);
			// Headers fixed on top go above the rows (UltraGrid.HeaderPlacement.cs).
			this.AddFixedOnTopHeaders(lines, top);
			this.LayOutLines(lines);
			// The top lines stay in view while the rows scroll under them (where they leave room for the rows).
			this.fixedLineCount = 0;
			while (this.fixedLineCount < lines.Count && this.StaysInView(lines[this.fixedLineCount]))
				this.fixedLineCount++;
			if (this.FixedTopHeight + this.FixedBottomHeight >= this.RowsAreaHeight)
			{
				this.fixedLineCount = 0;
				this.fixedBottomStart = lines.Count;
			}
			this.KeepLines(lines);
			return this.ScrollToWholeLines(lines);
		}

		/// <summary>Keeps the scroll offset within the lines, at a whole line; gives the lines (held while a press or a paint is handled).</summary>
		private List<object> ScrollToWholeLines(List<object> lines)
		{
			this.scrollOffset = Math.Max(0, Math.Min(this.scrollOffset, this.LinesHeight - this.RowsAreaHeight));
			// The scrolled lines start whole under those that stay in view: an offset that would cut a line moves on to the next line's top.
			int top = Array.BinarySearch(this.spaceTops, this.scrollOffset + this.FixedTopHeight);
			if (top < 0 && ~top < lines.Count)
				this.scrollOffset = this.spaceTops[~top] - this.FixedTopHeight;
			if (this.holdsLines)
				this.heldLines = lines;
			return lines;
		}

		/// <summary>How many of the top lines stay in view.</summary>
		private int fixedLineCount;

		/// <summary>The lines GetLines gives while a hover or a mouse press is handled (null: it lays them out).</summary>
		private List<object> heldLines;

		/// <summary>Whether a top line stays in view: the group-by and add-new boxes, the top band's headers and filter row, the headers fixed on top, an add row fixed on top, its rows fixed on top, its TopFixed summaries.</summary>
		private bool StaysInView(object line)
		{
			if (line is GroupByBox || line is AddNewBox || line == this.displayLayout.CaptionAppearance || line == this.rows || line == this.rows.FilterRow || this.fixedOnTopLines.Contains(line))
				return true;
			if ((line is GroupHeaderLine || line is FilterOperatorLine || line is BandHeaderLine) && ((RowsLine)line).Rows == this.rows)
				return true;
			if (line is UltraGridRow && ((UltraGridRow)line).ParentCollection == this.rows && this.IsFixed((UltraGridRow)line) && !this.FixesOnBottom(this.rows.Band))
				return true;
			if (this.IsFixedSummaryLine(line, true))
				return true;
			return line != null && (line == this.rows.TemplateAddRow || line == this.rows.AddRow) && this.GetAllowAddNew(this.rows.Band) == AllowAddNew.FixedAddRowOnTop;
		}

		/// <summary>The top of the line at the index (LayOutLines): a line that stays in view at its place (the bottom ones at the bottom), the others scrolled.</summary>
		private int LineTop(int index)
		{
			if (index >= this.lineTops.Length)
				return this.LinesHeight - this.scrollOffset;
			if (index >= this.fixedBottomStart && this.FixedBottomHeight > 0)
				return this.lineTops[index] + this.RowsAreaHeight - this.LinesHeight;
			return this.lineTops[index] - (index < this.fixedLineCount ? 0 : this.scrollOffset);
		}

		/// <summary>The index of the line at y, the space round it included (-1 above the lines, their count below them).</summary>
		private int LineIndexAt(int y)
		{
			int top = y >= 0 && y < this.FixedTopHeight ? y : this.FixedBottomHeight > 0 && y >= this.RowsAreaHeight - this.FixedBottomHeight ? y - this.RowsAreaHeight + this.LinesHeight : y + this.scrollOffset;
			if (top < 0)
				return -1;
			int index = Array.BinarySearch(this.spaceTops, top);
			return Math.Min(index >= 0 ? index : ~index - 1, this.lineTops.Length);
		}

		private void AddLines(RowsCollection rows, List<object> lines)
		{
			if (this.AddGroupByLines(rows, lines))
				return;
			// The template add row shows above or below the rows where the settings ask for one; the filter row under the captions.
			AllowAddNew addNew = this.GetAllowAddNew(rows.Band);
			bool addRow = rows.List != null && addNew != AllowAddNew.No && addNew != AllowAddNew.Yes;
			bool addRowOnTop = addNew == AllowAddNew.FixedAddRowOnTop || addNew == AllowAddNew.TemplateOnTop || addNew == AllowAddNew.TemplateOnTopWithTabRepeat;
			// An empty top band still shows its headers above the empty area; other empty bands show nothing.
			if ((rows.Count == 0 && !addRow && (rows != this.rows || rows.Band == null || rows.Band.Columns.Count == 0)) || rows.Band.HiddenResolved)
				return;
			// The band header shows above a card area as above the column headers.
			this.AddBandHeaderLine(rows, lines);
			if (this.AddCardAreaLines(rows, lines))
				return;
			// The column headers show where the band's HeaderPlacement puts them (UltraGrid.HeaderPlacement.cs).
			if (this.ShowsHeadersAbove(rows))
				this.AddColumnHeaderLines(rows, lines);
			if (this.ShowsFilterRow(rows.Band))
			{
				this.AddFilterOperatorLine(rows, lines);
				lines.Add(rows.FilterRow);
			}
			if (addRow && addRowOnTop)
				lines.Add(rows.AddRow ?? rows.TemplateAddRow);
			// A summary line (a List<SummaryValue>) lists the summaries shown on it.
			this.AddSummaryLines(rows, lines, true);
			List<KeyValuePair<UltraGridColumn, Rectangle>> multiLine = this.AutoSizedMultiLineCells(rows.Band);
			// Only rows sized to their multiline text are measured one by one; the band's other rows share one height, kept where it isn't a line's.
			int bandHeight = -1, rowEnd = -1;
			foreach (UltraGridRow row in this.RowsInShownOrder(rows))
			{
				if (row.HiddenResolved || (addRow && row == rows.AddRow))
					continue;
				if (rowEnd >= 0 && lines.Count > rowEnd)
					this.RepeatHeaderLines(rows, lines);
				int height = multiLine.Count > 0 || bandHeight < 0 ? this.RowHeight(row, multiLine) : bandHeight;
				bandHeight = multiLine.Count > 0 ? -1 : height;
				height = this.SizedRowHeight(row, height);
				if (height != this.lineHeight)
					this.rowHeights[row] = height;
				lines.Add(row);
				AddAutoPreviewLine(row, lines);
				rowEnd = lines.Count;
				if (row.Expanded && (row.IsGroupByRow || this.displayLayout.ViewStyle != ViewStyle.SingleBand))
					foreach (RowsCollection childRows in row.ChildRowsCollections)
					{
						int start = lines.Count;
						if (this.AddChildBandLine(row, childRows, lines))
							AddLines(childRows, lines);
						this.MarkChildBandLines(row, lines, start);
					}
			}
			if (addRow && !addRowOnTop)
				lines.Add(rows.AddRow ?? rows.TemplateAddRow);
			this.AddSummaryLines(rows, lines, false);
		}

		/// <summary>The lines a caption takes: as high as its turned text (TextOrientationResolved), else wrapped in the width where wrap, else one.</summary>
		private int CaptionLines(HeaderBase header, int width, bool wrap)
		{
			TextOrientationInfo orientation = header.TextOrientationResolved;
			Size size = TextRenderer.MeasureText(TurnedCaption(header), this.Font);
			double angle = Math.Abs(orientation.Degrees) * Math.PI / 180;
			if (!TextOrientationInfo.Horizontal.Equals(orientation))
				return (int)Math.Ceiling((size.Width * Math.Sin(angle) + size.Height * Math.Cos(angle)) / this.LineHeight);
			return wrap ? TextRenderer.MeasureText(header.Caption ?? string.Empty, this.Font, new Size(Math.Max(1, width - 6), 0), TextFormatFlags.WordBreak | TextFormatFlags.NoPrefix).Height / this.Font.Height : 1;
		}

		/// <summary>The caption (a band's key where it has none) as a turned header shows it: its characters one under another where its text flows vertically.</summary>
		private static string TurnedCaption(HeaderBase header)
		{
			string caption = ShownCaption(header) ?? string.Empty;
			return header.TextOrientationResolved.FlowDirection == TextFlowDirection.Vertical ? string.Join("\n", caption.ToCharArray()) : caption;
		}

		/// <summary>Draws a caption turned by its orientation's degrees (counterclockwise), centred in the header.</summary>
		private static void DrawTurnedCaption(Graphics graphics, HeaderBase header, Font font, Rectangle bounds, Color color)
		{
			System.Drawing.Drawing2D.GraphicsState state = graphics.Save();
			graphics.IntersectClip(bounds);
			graphics.TranslateTransform(bounds.X + bounds.Width / 2f, bounds.Y + bounds.Height / 2f);
			graphics.RotateTransform(-header.TextOrientationResolved.Degrees);
			using (Brush brush = new SolidBrush(color))
			using (StringFormat format = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center })
				graphics.DrawString(TurnedCaption(header), font, brush, PointF.Empty, format);
			graphics.Restore(state);
		}

		/// <summary>The bounds of the band's shown multiline (CellMultiLine) cells where its (else the layout's) RowSizing sizes rows to their content; none otherwise.</summary>
		private List<KeyValuePair<UltraGridColumn, Rectangle>> AutoSizedMultiLineCells(UltraGridBand band)
		{
			RowSizing sizing = band.Override.RowSizing != RowSizing.Default ? band.Override.RowSizing : this.displayLayout.Override.RowSizing;
			if ((sizing != RowSizing.AutoFixed && sizing != RowSizing.AutoFree) || !band.Columns.Cast<UltraGridColumn>().Any(c => c.CellMultiLineResolved == DefaultableBoolean.True))
				return new List<KeyValuePair<UltraGridColumn, Rectangle>>();
			// Measured on the cells' full widths: scrolled sideways, a cell under the left (or a right fixed) edge shows only in part.
			return this.UnscrolledCellBounds(band, 0, false).Where(c => c.Key.CellMultiLineResolved == DefaultableBoolean.True).ToList();
		}

		/// <summary>GetCellBounds as the line lies unscrolled (no sideways scroll): each cell at its full width and its unmoved place.</summary>
		private List<KeyValuePair<UltraGridColumn, Rectangle>> UnscrolledCellBounds(UltraGridBand band, int y, bool pinRight)
		{
			int saved = this.hScrollOffset;
			this.hScrollOffset = 0;
			List<KeyValuePair<UltraGridColumn, Rectangle>> bounds = this.GetCellBounds(band, y, pinRight);
			this.hScrollOffset = saved;
			return bounds;
		}

		/// <summary>The rows' heights in the lines last laid out (RowHeight).</summary>
		private readonly Dictionary<UltraGridRow, int> rowHeights = new Dictionary<UltraGridRow, int>();

		/// <summary>LineHeight when the lines were last laid out (the height of a row not in rowHeights).</summary>
		private int lineHeight;

		/// <summary>The row's height: a line, or the band's (else the layout's) MinRowHeight and the layout's DefaultRowHeight where higher; where rows size to their content,
		/// as high as the wrapped text of its tallest multiline cell (up to RowSizingAutoMaxLines text lines where set) and the controls that draw its cells (a grid drawing a cell: as high as its rows).</summary>
		private int RowHeight(UltraGridRow row, List<KeyValuePair<UltraGridColumn, Rectangle>> multiLine)
		{
			int maxLines = row.Band.Override.RowSizingAutoMaxLines > 0 ? row.Band.Override.RowSizingAutoMaxLines : this.displayLayout.Override.RowSizingAutoMaxLines;
			int height = Math.Max(this.LineHeight, Math.Max(this.displayLayout.Override.DefaultRowHeight, row.Band.Override.MinRowHeight > 0 ? row.Band.Override.MinRowHeight : this.displayLayout.Override.MinRowHeight));
			// A row is high enough for a line of its cell appearance's font.
			using (Font cellFont = this.CellFontOf(row.Band))
				if (cellFont != null)
					height = Math.Max(height, cellFont.Height + 6);
			foreach (KeyValuePair<UltraGridColumn, Rectangle> cell in multiLine)
			{
				int text = TextRenderer.MeasureText(row.Cells[cell.Key].Text, this.Font, new Size(Math.Max(1, cell.Value.Width - 6), 0), TextFormatFlags.WordBreak | TextFormatFlags.NoPrefix | TextFormatFlags.NoPadding).Height;
				// A text line is Font.Height and a little; a grid line is 6 higher.
				height = Math.Max(height, (maxLines > 0 ? Math.Min(text, maxLines * this.Font.Height) : text) + 6);
			}
			RowSizing sizing = this.displayLayout.Override.RowSizing;
			if (sizing == RowSizing.AutoFixed || sizing == RowSizing.AutoFree)
				foreach (UltraGridColumn column in row.Band.Columns)
				{
					Infragistics.Win.UltraWinEditors.UltraControlContainerEditor container = column.EditorComponent as Infragistics.Win.UltraWinEditors.UltraControlContainerEditor;
					if (container == null || container.RenderingControl == null || column.Hidden)
						continue;
					// A top band's rows are as high as the rendering control needs for the first row's value.
					UltraGridRow sample = row.Band.ParentBand == null && this.rows.Count > 0 ? this.rows[0] : null;
					height = Math.Max(height, sample != null ? container.GetRenderingHeight(sample.Cells[column].Value, sample.Cells[column].Text) : container.RenderingControl.Height);
				}
			// A row of a band of several levels takes a line's height for each.
			return (height + 2 * (this.CellSpacingOf(row.Band) + this.CellPaddingOf(row.Band))) * this.LevelCountOf(row.Band);
		}

		/// <summary>The font of the band's, else the layout's cell appearance's font data (null: the grid's font).</summary>
		private Font CellFontOf(UltraGridBand band)
		{
			return new[] { band.Override.CellAppearance, this.displayLayout.Override.CellAppearance }.Select(a => a == null ? null : AppearancePainting.CreateFont(this.Font, a.FontData)).FirstOrDefault(f => f != null);
		}

		/// <summary>The space between each of the band's cells' borders and their text: the band's, else the layout's CellPadding.</summary>
		private int CellPaddingOf(UltraGridBand band)
		{
			return Math.Max(0, band.Override.CellPadding > 0 ? band.Override.CellPadding : this.displayLayout.Override.CellPadding);
		}

		/// <summary>The space around each of the band's cells inside its row: the band's, else the layout's CellSpacing.</summary>
		private int CellSpacingOf(UltraGridBand band)
		{
			return Math.Max(0, band.Override.CellSpacing > 0 ? band.Override.CellSpacing : this.displayLayout.Override.CellSpacing);
		}

		/// <summary>The band's shown columns in the order a line shows them: those whose header is fixed on the left (where the layout uses fixed headers) first, those fixed on the right last, each part by group and visible position.</summary>
		private List<UltraGridColumn> LineColumns(UltraGridBand band)
		{
			return band.Columns.Where(c => !c.Hidden && !this.HiddenByCollapsedGroup(c)).OrderBy(c => c.Header.VisiblePosition).OrderBy(GroupOrder)
				.OrderBy(c => !this.IsFixedColumn(c) ? 1 : c.Header.FixOnRight == DefaultableBoolean.True ? 2 : 0).ToList();
		}

		/// <summary>The band's shown columns in the order its cells show, the order the keys step through them: a card's (VisiblePosition), else a line's.</summary>
		private List<UltraGridColumn> CellOrder(UltraGridBand band)
		{
			return band.CardView ? UltraGridCardArea.ShownColumns(band) : this.LineColumns(band);
		}

		/// <summary>The bounds of the band's shown columns (in LineColumns order) on the line at y: a picture button column is two lines wide, a column whose width was set is that wide, the others share the rest (half of it where the horizontal view leaves room for child bands).
		/// Unless pinRight is false, the columns fixed on the right of a line wider than the grid are moved to its right edge.</summary>
		private List<KeyValuePair<UltraGridColumn, Rectangle>> GetCellBounds(UltraGridBand band, int y, bool pinRight = true)
		{
			Func<UltraGridColumn, bool> fixedOnLeft = c => this.IsFixedColumn(c) && c.Header.FixOnRight != DefaultableBoolean.True;
			Func<UltraGridColumn, bool> fixedOnRight = c => this.IsFixedColumn(c) && c.Header.FixOnRight == DefaultableBoolean.True;
			List<UltraGridColumn> columns = this.LineColumns(band);
			int indent = this.RowIndent(band) + this.RowSelectorWidth(band);
			int buttonWidth = 2 * this.LineHeight;
			// A button column that shows a picture is two lines wide; one that shows its text is sized as a text column.
			Func<UltraGridColumn, bool> pictureButton = c => c.Style == ColumnStyle.Button && c.CellButtonAppearance.Image != null;
			int buttonColumns = columns.Count(pictureButton);
			// A text column whose width was set keeps it; the others share what is left.
			int setWidths = columns.Where(c => !pictureButton(c) && c.WidthSet).Sum(c => c.Width);
			int textColumns = columns.Count(c => !pictureButton(c) && !c.WidthSet);
			int room = Math.Max(0, this.RowsAreaWidth - indent - buttonColumns * buttonWidth);
			int width = textColumns == 0 ? 0 : Math.Max(0, room - setWidths) / textColumns / (this.LeavesRoomForChildBands(band) ? 2 : 1);
			// Unless the columns are auto-fitted, those without a width of their own take the DefaultColWidth where one is set.
			int defaultWidth = this.displayLayout.AutoFitStyle == AutoFitStyle.ResizeAllColumns ? 0 : this.DefaultColWidthOf(band);
			if (defaultWidth > 0)
				width = defaultWidth;
			// Where the columns are auto-fitted, a set width that overruns the grid is narrowed to the room left (else the grid scrolls sideways).
			int setUsed = 0;
			List<KeyValuePair<UltraGridColumn, Rectangle>> bounds = new List<KeyValuePair<UltraGridColumn, Rectangle>>();
			// Unless the columns are auto-fitted, a shared width is at least the caption's; wider lines scroll sideways (hScrollBar).
			bool autoFit = this.displayLayout.AutoFitStyle == AutoFitStyle.ResizeAllColumns;
			// Auto-fitted columns that all have a set width are scaled in proportion so that the line fills the grid.
			double fit = autoFit && textColumns == 0 && setWidths > 0 ? (double)room / setWidths : 0;
			int x = indent - this.hScrollOffset;
			int fixedLeft = indent;
			foreach (UltraGridColumn column in columns)
			{
				int columnWidth = pictureButton(column) ? buttonWidth : column.WidthSet ? (fit > 0 ? (int)(column.Width * fit) : autoFit ? Math.Min(column.Width, Math.Max(0, room - setUsed)) : column.Width) : width;
				if (!autoFit && !pictureButton(column) && !column.WidthSet && defaultWidth <= 0)
					columnWidth = Math.Max(columnWidth, TextRenderer.MeasureText(column.Header.Caption ?? column.Key ?? string.Empty, this.Font).Width + 16);
				if (!pictureButton(column) && !column.WidthSet)
					column.ShownWidth = columnWidth;
				if (!pictureButton(column) && column.WidthSet)
					setUsed += columnWidth;
				// A column fixed on the left stays at the left edge and the others scroll under it.
				if (fixedOnLeft(column))
				{
					bounds.Add(new KeyValuePair<UltraGridColumn, Rectangle>(column, new Rectangle(fixedLeft, y, columnWidth, this.LineHeight)));
					fixedLeft += columnWidth;
					x += columnWidth;
					continue;
				}
				int left = Math.Max(x, fixedLeft);
				bounds.Add(new KeyValuePair<UltraGridColumn, Rectangle>(column, new Rectangle(left, y, Math.Max(0, x + columnWidth - left), this.LineHeight)));
				x += columnWidth;
			}
			// ExtendLastColumn widens the last column of a line that ends short of the grid's edge to that edge.
			if (this.displayLayout.AutoFitStyle == AutoFitStyle.ExtendLastColumn && bounds.Count > 0 && x < this.RowsAreaWidth)
			{
				Rectangle last = bounds[bounds.Count - 1].Value;
				bounds[bounds.Count - 1] = new KeyValuePair<UltraGridColumn, Rectangle>(bounds[bounds.Count - 1].Key, new Rectangle(last.X, y, last.Width + this.RowsAreaWidth - x, last.Height));
				x = this.RowsAreaWidth;
			}
			this.linesWidth = Math.Max(this.linesWidth, x + this.hScrollOffset);
			// When the line is wider than the grid, the columns fixed on the right stay at its right edge and the others scroll under them.
			int fixedRight = 0;
			for (int i = 0; i < columns.Count; i++)
				if (fixedOnRight(columns[i]))
					fixedRight += pictureButton(columns[i]) ? buttonWidth : bounds[i].Value.Width;
			if (pinRight && fixedRight > 0 && x > this.RowsAreaWidth)
			{
				int edge = this.RowsAreaWidth - fixedRight;
				for (int i = 0; i < bounds.Count; i++)
				{
					Rectangle r = bounds[i].Value;
					if (fixedOnRight(columns[i]))
					{
						bounds[i] = new KeyValuePair<UltraGridColumn, Rectangle>(columns[i], new Rectangle(edge, y, r.Width, r.Height));
						edge += r.Width;
					}
					else if (r.Right > this.RowsAreaWidth - fixedRight)
						bounds[i] = new KeyValuePair<UltraGridColumn, Rectangle>(columns[i], new Rectangle(Math.Min(r.X, this.RowsAreaWidth - fixedRight), y, Math.Max(0, this.RowsAreaWidth - fixedRight - Math.Min(r.X, this.RowsAreaWidth - fixedRight)), r.Height));
				}
			}
			// A band of several levels shares each group's width among the columns of each level (UltraGrid.GroupLevels.cs).
			return this.SpreadGroupLevels(band, bounds);
		}

		/// <summary>The band's cell select type, else the layout's.</summary>
		private SelectType GetSelectTypeCell(UltraGridBand band)
		{
			return band.Override.SelectTypeCell != SelectType.Default ? band.Override.SelectTypeCell : this.displayLayout.Override.SelectTypeCell;
		}

		/// <summary>The rows in view with their bounds and the bounds of their shown cells (the row and cell elements of the grid's element).</summary>
		internal List<KeyValuePair<UltraGridRow, List<KeyValuePair<UltraGridColumn, Rectangle>>>> GetShownRowBounds()
		{
			List<KeyValuePair<UltraGridRow, List<KeyValuePair<UltraGridColumn, Rectangle>>>> shown = new List<KeyValuePair<UltraGridRow, List<KeyValuePair<UltraGridColumn, Rectangle>>>>();
			List<object> lines = this.GetLines();
			// The scrolled lines out of view are passed over (NextLineInView).
			for (int i = 0; i < lines.Count; i = this.NextLineInView(lines, i + 1))
			{
				int y = this.LineTop(i);
				UltraGridRow row = lines[i] as UltraGridRow;
				if (row == null || row.IsGroupByRow || IsNextHeaderLine(lines, i) || y + this.lineHeights[i] < 0 || y > this.ClientSize.Height || (i >= this.fixedLineCount && y + this.lineHeights[i] <= this.FixedTopHeight) || (i < this.fixedBottomStart && y >= this.RowsAreaHeight - this.FixedBottomHeight))
					continue;
				shown.Add(new KeyValuePair<UltraGridRow, List<KeyValuePair<UltraGridColumn, Rectangle>>>(row, this.GetRowCellBounds(lines, i, row.Band)));
			}
			return shown;
		}

		/// <summary>The bounds of the shown row (its line across the grid), or null when it is not shown.</summary>
		internal Rectangle? GetRowRect(UltraGridRow row)
		{
			List<object> lines = this.GetLines();
			int index = lines.IndexOf(row);
			if (index < 0)
				return this.GetCardRect(row, lines);
			int indent = row is UltraGridGroupByRow ? this.GroupByRowLeft((UltraGridGroupByRow)row) : this.RowIndent(row.Band);
			return new Rectangle(indent, this.LineTop(index), this.ClientSize.Width - indent, HeaderLineCount(lines, index) * this.lineHeights[index]);
		}

		/// <summary>The bounds of the shown cell, or null when its row is not shown.</summary>
		internal Rectangle? GetCellRect(UltraGridCell cell)
		{
			List<object> lines = this.GetLines();
			int index = lines.IndexOf(cell.Row);
			if (index < 0)
				return this.GetCardCellRect(cell, lines);
			foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetRowCellBounds(lines, index, cell.Row.Band))
				if (bounds.Key == cell.Column)
					return bounds.Value;
			return null;
		}

		/// <summary>The shown cell at the point, or null.</summary>
		private UltraGridCell GetCellFromPoint(Point point)
		{
			List<object> lines = this.GetLines();
			int index = RowStart(lines, this.LineIndexAt(point.Y));
			UltraGridRow row = index >= 0 && index < lines.Count ? lines[index] as UltraGridRow : null;
			if (row == null || row.IsGroupByRow)
				return this.GetCardCellAt(point);
			foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetRowCellBounds(lines, index, row.Band))
			{
				UltraGridCell cell = row.Cells[bounds.Key];
				if (bounds.Value.Contains(point) && !cell.Hidden)
					return cell;
			}
			return null;
		}

		/// <summary>The bounds of the column captions shown, top to bottom (the header elements of the grid's element).</summary>
		internal List<KeyValuePair<HeaderBase, Rectangle>> GetHeaderBounds()
		{
			List<KeyValuePair<HeaderBase, Rectangle>> headers = new List<KeyValuePair<HeaderBase, Rectangle>>();
			List<object> lines = this.GetLines();
			for (int i = 0; i < lines.Count; i++)
			{
				RowsCollection captionRows = lines[i] as RowsCollection;
				if (captionRows == null || IsNextHeaderLine(lines, i))
					continue;
				foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetCellBounds(captionRows.Band, this.LineTop(i)))
					headers.Add(new KeyValuePair<HeaderBase, Rectangle>(bounds.Key.Header, this.AtLevel(bounds.Key, new Rectangle(bounds.Value.X, bounds.Value.Y, bounds.Value.Width, this.LineHeight * HeaderLineCount(lines, i)))));
			}
			return headers;
		}

		/// <summary>Whether the line is a second or later line of a band's headers (ColHeaderLines) or of a row that takes several lines.</summary>
		private static bool IsNextHeaderLine(List<object> lines, int index)
		{
			return index > 0 && (lines[index] is RowsCollection || lines[index] is UltraGridRow) && lines[index - 1] == lines[index];
		}

		/// <summary>The first line of the row whose line is at the index (any other line's own index).</summary>
		private static int RowStart(List<object> lines, int index)
		{
			while (index > 0 && index < lines.Count && lines[index] is UltraGridRow && lines[index - 1] == lines[index])
				index--;
			return index;
		}

		/// <summary>The bounds of the row's cells on the line at the index, as high as the lines the row takes.</summary>
		private List<KeyValuePair<UltraGridColumn, Rectangle>> GetRowCellBounds(List<object> lines, int index, UltraGridBand band)
		{
			int height = HeaderLineCount(lines, index) * this.lineHeights[index];
			return this.GetCellBounds(band, this.LineTop(index)).Select(c => new KeyValuePair<UltraGridColumn, Rectangle>(c.Key, this.AtLevel(c.Key, new Rectangle(c.Value.X, c.Value.Y, c.Value.Width, height)))).ToList();
		}

		/// <summary>How many lines the headers or the row starting at the line take.</summary>
		private static int HeaderLineCount(List<object> lines, int index)
		{
			int count = 1;
			while (index + count < lines.Count && lines[index + count] == lines[index])
				count++;
			return count;
		}

		/// <summary>The grid's element covers the client area; its header elements are laid out again on next use.</summary>
		private void SyncUIElement()
		{
			UIElement element = this.displayLayout.UIElement;
			element.Rect = this.ClientRectangle;
			element.DirtyChildElements(false);
		}

		/// <summary>How far the cells are scrolled sideways, the widest line's right edge when last laid out, and the bar that scrolls them.</summary>
		private int hScrollOffset;
		internal int HorizontalScrollOffset { get { return this.hScrollOffset; } }
		private int linesWidth;
		private HScrollBar hScrollBar;

		/// <summary>Shows the horizontal scrollbar while the widest line is wider than the grid, and hides it (scrolled back) when not.</summary>
		private void UpdateHorizontalScrollBar()
		{
			bool needed = this.linesWidth > this.RowsAreaWidth + 1;
			if (needed && this.hScrollBar == null)
			{
				this.hScrollBar = new HScrollBar { Dock = DockStyle.Bottom, SmallChange = 20 };
				this.hScrollBar.ValueChanged += (sender, args) =>
				{
					bool scrolls = this.hScrollOffset != this.hScrollBar.Value;
					this.hScrollOffset = this.hScrollBar.Value;
					this.Invalidate();
					if (scrolls)
						this.OnAfterColRegionScroll();
				};
				this.Controls.Add(this.hScrollBar);
			}
			if (this.hScrollBar == null)
				return;
			if (needed)
			{
				this.hScrollBar.LargeChange = Math.Max(1, this.RowsAreaWidth);
				this.hScrollBar.Maximum = this.linesWidth;
			}
			else if (this.hScrollBar.Value != 0)
				this.hScrollBar.Value = 0;
			this.hScrollBar.Visible = needed;
		}

		/// <summary>Scrolls the cells sideways so that the column shows: at the left edge when leftAlign, else by the least distance.</summary>
		internal void ScrollColumnIntoView(UltraGridColumn column, bool leftAlign)
		{
			int saved = this.hScrollOffset;
			List<KeyValuePair<UltraGridColumn, Rectangle>> all = this.UnscrolledCellBounds(column.Band, 0, false);
			int index = all.FindIndex(k => k.Key == column);
			// A fixed column shows at any scroll; the others show between the columns fixed on the left and those fixed on the right.
			if (index < 0 || this.IsFixedColumn(column))
				return;
			int fixedLeft = all.Where(k => this.IsFixedColumn(k.Key) && k.Key.Header.FixOnRight != DefaultableBoolean.True).Sum(k => k.Value.Width);
			int fixedRight = all.Where(k => this.IsFixedColumn(k.Key) && k.Key.Header.FixOnRight == DefaultableBoolean.True).Sum(k => k.Value.Width);
			int indent = this.RowIndent(column.Band) + this.RowSelectorWidth(column.Band) + fixedLeft;
			Rectangle bounds = all[index].Value;
			int room = this.RowsAreaWidth - indent - fixedRight;
			int target = leftAlign || bounds.X - indent < saved ? bounds.X - indent : bounds.Right - indent > saved + room ? bounds.Right - indent - room : saved;
			this.hScrollOffset = Math.Max(0, Math.Min(target, all[all.Count - 1].Value.Right - this.RowsAreaWidth));
			if (this.hScrollBar != null)
				this.hScrollBar.Value = Math.Max(this.hScrollBar.Minimum, Math.Min(this.hScrollOffset, this.hScrollBar.Maximum));
			this.Invalidate();
			if (this.hScrollOffset != saved)
				this.OnAfterColRegionScroll();
		}

		/// <summary>Draws the layout's back colour and background picture, the rows and their lines (OnPaint fades them by the layout's alpha level).</summary>
		private void PaintGrid(PaintEventArgs e)
		{
			this.SyncUIElement();
			this.linesWidth = 0;
			base.OnPaint(e);
			if (!this.displayLayout.Appearance.BackColor.IsEmpty && this.displayLayout.Appearance.BackColorAlpha != Alpha.Transparent)
				using (Brush layoutBack = new SolidBrush(this.displayLayout.Appearance.BackColor))
					e.Graphics.FillRectangle(layoutBack, this.ClientRectangle);
			this.DrawImageBackground(e.Graphics);
			List<object> lines = this.GetLines();
			// The vertical scroll bar comes or goes before the columns are laid out beside it.
			this.UpdateVerticalScrollBar(this.LinesHeight);
			TextFormatFlags flags = TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix;
			Region clip = e.Graphics.Clip;
			for (int i = 0; i < lines.Count; i++)
			{
				// The scrolled lines are drawn between the lines that stay in view at the top and those at the bottom.
				if (i == this.fixedLineCount && (i > 0 || this.FixedBottomHeight > 0))
					e.Graphics.SetClip(new Rectangle(0, this.FixedTopHeight, this.ClientSize.Width, Math.Max(0, (this.FixedBottomHeight > 0 ? this.RowsAreaHeight - this.FixedBottomHeight : this.ClientSize.Height) - this.FixedTopHeight)), System.Drawing.Drawing2D.CombineMode.Intersect);
				if (i == this.fixedBottomStart && this.FixedBottomHeight > 0)
					e.Graphics.Clip = clip;
				// The scrolled lines out of view are passed over (a million rows aren't walked at each paint).
				int next = this.NextLineInView(lines, i);
				if (next > i)
				{
					i = next - 1;
					continue;
				}
				if (lines[i] is UltraGridCardArea)
				{
					this.DrawCardArea(e.Graphics, lines, i);
					continue;
				}
				if (this.DrawCaptionLine(e.Graphics, lines, i) || this.DrawGroupByLine(e.Graphics, lines, i) || this.DrawAddNewBoxLine(e.Graphics, lines, i))
					continue;
				if (this.DrawFilterOperatorLine(e.Graphics, lines, i, flags) || this.DrawGroupHeaderLine(e.Graphics, lines, i, flags) || this.DrawBandHeaderLine(e.Graphics, lines, i, flags) || this.DrawChildBandLine(e.Graphics, lines, i, flags)
					|| this.DrawSummaryCaptionLine(e.Graphics, lines, i, flags))
					continue;
				int y = this.LineTop(i);
				if (y + HeaderLineCount(lines, i) * this.lineHeights[i] < 0 || y > this.ClientSize.Height)
					continue;
				this.DrawLineSeparators(e.Graphics, lines, i, y);
				List<SummaryValue> summaryLine = lines[i] as List<SummaryValue>;
				if (summaryLine != null)
				{
					SummaryValuesCollection.DrawLine(e.Graphics, summaryLine, this.GetCellBounds(summaryLine[0].ParentRows.Band, y), this.Font, flags);
					continue;
				}
				if (this.DrawAutoPreviewLine(e.Graphics, lines[i], y, this.lineHeights[i], flags))
					continue;
				RowsCollection captionRows = lines[i] as RowsCollection;
				if (IsNextHeaderLine(lines, i))
					continue;
				UltraGridRow row = lines[i] as UltraGridRow;
				UltraGridBand band = captionRows != null ? captionRows.Band : row.Band;
				// The active row (where active appearances are on), the selected rows and the selected cells are highlighted in their
				// appearances' colours (SelectionColor); the filter row and the add row have a tinted background, rows a filter leaves out grey text.
				// Where a click selects cells, the active row isn't highlighted (its selected cells are).
				CellClickAction bandClick = this.GetCellClickAction(band);
				bool rowActive = row != null && row.ListObject != null && ((row == this.ActiveRow && this.displayLayout.Override.ActiveAppearancesEnabled != DefaultableBoolean.False && bandClick != CellClickAction.CellSelect) || this.selected.Rows.Contains(row));
				bool filterRow = row != null && IsFilterRow(row);
				Color filterBack = this.displayLayout.Override.FilterRowAppearance.BackColor;
				if (row != null && row.ListObject == null)
					using (Brush tint = new SolidBrush(filterRow ? (filterBack.IsEmpty ? SystemColors.Info : filterBack) : SystemColors.ControlLight))
						e.Graphics.FillRectangle(tint, this.RowIndent(band), y, this.ClientSize.Width, this.lineHeights[i]);
				// The band's or the layout's row appearance fills the row under its cells (to its last column) in its back colour (at its alpha level where it takes one).
				Color rowAlphaBack = row != null && row.ListObject != null ? this.OverrideBackColor(band, o => o.RowAppearance, SystemColors.Window) : Color.Empty;
				if (!rowAlphaBack.IsEmpty)
					using (Brush fill = new SolidBrush(rowAlphaBack))
						e.Graphics.FillRectangle(fill, this.RowIndent(band), y, this.GetCellBounds(band, y).Select(c => c.Value.Right).DefaultIfEmpty(this.RowsAreaWidth).Max() - this.RowIndent(band), HeaderLineCount(lines, i) * this.lineHeights[i]);
				// An empty filter row shows the layout's prompt.
				if (filterRow && this.DrawFilterRowPrompt(e.Graphics, row, y, flags))
					continue;
				if (row != null && !filterRow && IsTemplateRow(row) && this.DrawTemplateAddRowPrompt(e.Graphics, row, y, flags))
					continue;
				if (row != null && !filterRow)
					this.DrawRowSelector(e.Graphics, row, this.RowIndent(band), y, HeaderLineCount(lines, i) * this.lineHeights[i]);
				if (row != null && this.ShowsExpansionIndicator(row))
					DrawExpansionIndicator(e.Graphics, this.ExpansionIndicatorRect(row, y), row.Expanded);
				// Headers of several lines are that much higher, their captions wrapped; a row is its RowHeight high, its multiline cells' text wrapped where it is higher than a line.
				int headerLines = HeaderLineCount(lines, i);
				// The last fixed column ends in the fixed cell separator.
				UltraGridColumn lastFixed = this.displayLayout.Override.FixedCellSeparatorColor.IsEmpty ? null
					: band.Columns.Cast<UltraGridColumn>().Where(c => !c.Hidden && this.IsFixedColumn(c)).OrderBy(c => c.Header.VisiblePosition).LastOrDefault();
				// The cells' text is in the band's or the layout's cell appearance font.
				Font cellFont = captionRows == null ? this.CellFontOf(band) : null;
				// A column scrolled out of sight has no width and draws nothing.
				foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetCellBounds(band, y).Where(b => b.Value.Width > 0))
				{
					Rectangle cellBounds = bounds.Value;
					cellBounds.Height = headerLines * this.lineHeights[i];
					cellBounds = this.AtLevel(bounds.Key, cellBounds);
					// A row's cells stand their CellSpacing apart, each in its own border.
					int spacing = captionRows == null ? this.CellSpacingOf(band) : 0;
					cellBounds.Inflate(-spacing, -spacing);
					int padding = captionRows == null ? this.CellPaddingOf(band) : 0;
					Rectangle textBounds = Rectangle.Inflate(cellBounds, -3 - padding, -padding);
					if (captionRows != null)
					{
						bool headerSelected = this.selected.Columns.Contains(bounds.Key.Header);
						// The hot header appearance (of the header under the mouse), else a header's own appearance sets its colours, else (a fixed column's) the band's or the layout's fixed header appearance, else the band's or the layout's header appearance.
						Func<Func<Appearance, Color>, Color> headerColor = part => new[] { this.HotHeaderAppearance(bounds.Key.Header), bounds.Key.Header.Appearance, this.FixedAppearance(bounds.Key, o => o.FixedHeaderAppearance, true), this.FixedAppearance(bounds.Key, o => o.FixedHeaderAppearance, false), bounds.Key.Band.Override.HeaderAppearance, this.displayLayout.Override.HeaderAppearance }.Select(a => a == null ? Color.Empty : part(a)).FirstOrDefault(c => !c.IsEmpty);
						Color headerBack = headerSelected ? SystemColors.Highlight : headerColor(a => a.BackColor);
						bool headerBackSet = !headerBack.IsEmpty;
						if (headerBack.IsEmpty)
							headerBack = SystemColors.Control;
						// A header appearance that takes its alpha level lets a background picture show through its back colour.
						Color headerAlphaBack = headerSelected ? Color.Empty : this.OverrideBackColor(band, o => o.HeaderAppearance, headerBack);
						if (!headerAlphaBack.IsEmpty)
							headerBack = Color.FromArgb(headerAlphaBack.A, headerBack);
						Color headerFore = headerSelected ? SystemColors.HighlightText : headerColor(a => a.ForeColor);
						if (headerFore.IsEmpty)
							headerFore = SystemColors.ControlText;
						// Themed (UseOsThemes not False) headers are edged flat, unthemed ones raised; a HeaderStyle (the band's, else the layout's) gives its own look.
						this.DrawHeaderFace(e.Graphics, cellBounds, headerBack, headerBackSet, band.Override.HeaderStyle != HeaderStyle.Default ? band.Override.HeaderStyle : this.displayLayout.Override.HeaderStyle, this.UseOsThemes == DefaultableBoolean.False);
						// A header shows its filter button (filter drop-down) and its sort indicator at its right end, left of the summary button.
						Rectangle? filterButton = this.FilterButtonRect(bounds.Key, cellBounds);
						int right = filterButton.HasValue ? filterButton.Value.Left - 2 : cellBounds.Right - (this.AllowsRowSummaries(bounds.Key) ? this.LineHeight : 2);
						Rectangle? pin = this.PinButtonRect(bounds.Key, cellBounds);
						if (pin.HasValue)
						{
							DrawPinButton(e.Graphics, pin.Value, this.IsFixedColumn(bounds.Key));
							right = Math.Min(right, pin.Value.Left - 2);
						}
						Rectangle? swap = this.SwapButtonRect(bounds.Key, cellBounds);
						if (swap.HasValue)
						{
							DrawSwapButton(e.Graphics, swap.Value);
							right = Math.Min(right, swap.Value.Left - 2);
						}
						if (filterButton.HasValue)
							ControlPaint.DrawComboButton(e.Graphics, filterButton.Value, this.ColumnFiltersOf(captionRows)[bounds.Key].FilterConditions.Count > 0 ? ButtonState.Pushed : ButtonState.Normal);
						// A header check box takes its place in the header, the caption beside it.
						Rectangle? headerCheck = this.HeaderCheckBoxRect(bounds.Key, cellBounds);
						if (headerCheck.HasValue)
						{
							System.Drawing.Drawing2D.GraphicsState unclipped = e.Graphics.Save();
							e.Graphics.IntersectClip(cellBounds);
							this.DrawHeaderCheckBox(e.Graphics, bounds.Key.Header, captionRows, headerCheck.Value);
							e.Graphics.Restore(unclipped);
							this.PlaceHeaderCaption(bounds.Key, headerCheck.Value, ref textBounds, ref right);
						}
						// A draw filter may draw on the header, in place of its sort indicator's element (BeforeDrawForeground) and of its caption's text element where it returns true for that.
						HeaderUIElement headerElement = new HeaderUIElement(this.displayLayout.UIElement, bounds.Key.Header) { Rect = cellBounds };
						if (bounds.Key.SortIndicator == SortIndicator.Ascending || bounds.Key.SortIndicator == SortIndicator.Descending)
						{
							int middle = cellBounds.Y + cellBounds.Height / 2;
							Point[] triangle = bounds.Key.SortIndicator == SortIndicator.Ascending
								? new[] { new Point(right - 10, middle + 3), new Point(right - 2, middle + 3), new Point(right - 6, middle - 3) }
								: new[] { new Point(right - 10, middle - 3), new Point(right - 2, middle - 3), new Point(right - 6, middle + 3) };
							if (!this.FilterDraws(e.Graphics, new SortIndicatorUIElement(headerElement, bounds.Key) { Rect = new Rectangle(right - 12, middle - 6, 12, 12) }, DrawPhase.BeforeDrawForeground))
								e.Graphics.FillPolygon(SystemBrushes.ControlDarkDark, triangle);
							right -= 12;
						}
						// Elements a creation filter added to the header (a check box) are drawn, the caption where the filter moved its text element.
						UIElement createdHeader = this.CreatedElement(typeof(HeaderUIElement), bounds.Key.Header);
						if (createdHeader != null)
						{
							System.Drawing.Drawing2D.GraphicsState unclipped = e.Graphics.Save();
							e.Graphics.IntersectClip(cellBounds);
							this.DrawCreatedElements(e.Graphics, createdHeader);
							e.Graphics.Restore(unclipped);
							UIElement caption = createdHeader.GetDescendant(typeof(TextUIElement));
							if (caption != null && caption.Rect.X > textBounds.X)
								textBounds.X = caption.Rect.X;
						}
						textBounds.Width = Math.Max(0, right - textBounds.X);
						// The header's font data (bold ...) comes the same way as its colours.
						Font headerFont = new[] { bounds.Key.Header.Appearance, band.Override.HeaderAppearance, this.displayLayout.Override.HeaderAppearance }.Select(a => a == null ? null : AppearancePainting.CreateFont(this.Font, a.FontData)).FirstOrDefault(f => f != null);
						this.FilterDraws(e.Graphics, headerElement, DrawPhase.BeforeDrawImageBackground);
						bool filtered = this.FilterDraws(e.Graphics, new TextUIElement(headerElement, bounds.Key.Header.Caption) { Rect = textBounds }, DrawPhase.BeforeDrawImageBackground);
						if (!filtered && !TextOrientationInfo.Horizontal.Equals(bounds.Key.Header.TextOrientationResolved))
							DrawTurnedCaption(e.Graphics, bounds.Key.Header, headerFont ?? this.Font, textBounds, headerFore);
						else if (!filtered)
							TextRenderer.DrawText(e.Graphics, bounds.Key.Header.Caption, headerFont ?? this.Font, textBounds, headerFore, headerLines > 1 ? (flags & ~TextFormatFlags.SingleLine & ~TextFormatFlags.VerticalCenter) | TextFormatFlags.WordBreak : flags);
						if (headerFont != null)
							headerFont.Dispose();
						if (this.AllowsRowSummaries(bounds.Key))
							TextRenderer.DrawText(e.Graphics, "\u03A3", this.Font, new Rectangle(cellBounds.Right - this.LineHeight, cellBounds.Y, this.LineHeight, cellBounds.Height), SystemColors.ControlText, flags | TextFormatFlags.HorizontalCenter);
						continue;
					}
					UltraGridCell cell = row.Cells[bounds.Key];
					if (cell.Hidden)
						continue;
					if (filterRow)
					{
						this.DrawFilterCell(e.Graphics, row, bounds.Key, cellBounds, flags);
						continue;
					}
					if (this.AddMergedCell(lines, i, bounds.Key, cellBounds))
						continue;
					// A column selected by its header highlights its cells.
					bool highlighted = rowActive || this.selected.Cells.Contains(cell) || this.selected.Columns.Contains(bounds.Key.Header);
					// The column's value-based appearance for the cell's back and text colours (a highlighted cell takes neither).
					Appearance valueAppearance = highlighted ? null : ValueBasedAppearance(cell);
					// The cell's own appearance's BackColorAlpha and ForegroundAlpha fade its back colour and text (blinking, pulsing).
					Color cellBack = CellAlphaColor(cell, a => a.BackColorAlpha, highlighted ? this.SelectionColor(cell, rowActive, true) : this.CellBackColor(cell, valueAppearance));
					if (!cellBack.IsEmpty)
						using (Brush back = new SolidBrush(cellBack))
							e.Graphics.FillRectangle(back, cellBounds);
					if (spacing > 0)
						e.Graphics.DrawRectangle(SystemPens.ControlDark, cellBounds.X, cellBounds.Y, cellBounds.Width - 1, cellBounds.Height - 1);
					if (lastFixed == bounds.Key)
						using (Pen separator = new Pen(this.displayLayout.Override.FixedCellSeparatorColor, 2))
							e.Graphics.DrawLine(separator, cellBounds.Right - 1, cellBounds.Y, cellBounds.Right - 1, cellBounds.Bottom);
					// A draw filter that draws the active cell's focus (BeforeDrawFocus) stands in for the dotted rectangle.
					if (cell == this.activeCell && !this.FilterDraws(e.Graphics, new CellUIElement(new RowUIElement(this.displayLayout.UIElement, row), cell) { Rect = cellBounds }, DrawPhase.BeforeDrawFocus))
						ControlPaint.DrawFocusRectangle(e.Graphics, Rectangle.Inflate(cellBounds, -1, -1));
					// An option set column's cells show the set's items.
					Infragistics.Win.UltraWinEditors.UltraOptionSet optionSet = filterRow ? null : OptionSetOf(bounds.Key);
					if (optionSet != null)
					{
						this.DrawOptionSet(e.Graphics, optionSet, cellBounds, this.WholeCellBounds(bounds.Key, cellBounds), cell.Value, highlighted ? this.SelectionColor(cell, rowActive, false) : this.ForeColor);
						continue;
					}
					if (!filterRow && bounds.Key.Style != ColumnStyle.Button && cell.EditorResolved is CheckEditor)
					{
						// A check box column's cells show a check box (no wider than what shows of a cell scrolled partly off the left).
						System.Drawing.Drawing2D.GraphicsState unclipped = e.Graphics.Save();
						e.Graphics.IntersectClip(cellBounds);
						if (IsOptionColumn(bounds.Key))
							DrawOption(e.Graphics, cellBounds, this.CellCheckState(cell) == CheckState.Checked);
						else
						DrawCheckState(e.Graphics, new Rectangle(cellBounds.X + 3, cellBounds.Y + (cellBounds.Height - this.GlyphSize) / 2, this.GlyphSize, this.GlyphSize), this.CellCheckState(cell));
						e.Graphics.Restore(unclipped);
						continue;
					}
					if (bounds.Key.Style == ColumnStyle.Button)
					{
						Rectangle button = Rectangle.Inflate(cellBounds, -2, -2);
						this.DrawCellButton(e.Graphics, button, band);
						Image image = bounds.Key.CellButtonAppearance.Image as Image;
						if (image != null)
						{
							Size size = new Size(Math.Min(image.Width, button.Height - 4), Math.Min(image.Height, button.Height - 4));
							e.Graphics.DrawImage(image, new Rectangle(button.X + (button.Width - size.Width) / 2, button.Y + (button.Height - size.Height) / 2, size.Width, size.Height));
						}
						else
							TextRenderer.DrawText(e.Graphics, cell.Text, this.Font, button, SystemColors.ControlText, flags | TextFormatFlags.HorizontalCenter);
						continue;
					}
					// An edit button cell shows its button at its right end (as its ButtonDisplayStyle says), its text left of it.
					if (!filterRow && bounds.Key.Style == ColumnStyle.EditButton && this.ShowsCellButton(cell))
					{
						Rectangle editButton = new Rectangle(cellBounds.Right - this.LineHeight, cellBounds.Y + 1, this.LineHeight - 1, cellBounds.Height - 2);
						this.DrawCellButton(e.Graphics, editButton, band);
						TextRenderer.DrawText(e.Graphics, "...", this.Font, editButton, SystemColors.ControlText, flags | TextFormatFlags.HorizontalCenter);
						cellBounds.Width -= this.LineHeight;
						textBounds.Width -= this.LineHeight;
					}
					// A drop-down cell shows its arrow at its right end in the same way, where a press drops its list.
					if (!filterRow && HasDropDownButton(bounds.Key) && this.ShowsCellButton(cell))
					{
						int arrowWidth = SystemInformation.VerticalScrollBarWidth;
						ControlPaint.DrawComboButton(e.Graphics, new Rectangle(cellBounds.Right - arrowWidth, cellBounds.Y + 1, arrowWidth - 1, cellBounds.Height - 2), ButtonState.Normal);
						cellBounds.Width -= arrowWidth;
						textBounds.Width -= arrowWidth;
					}
					// A column's own editor that gives an element of its own draws its cells.
					if (!filterRow && this.DrawEditorElement(e.Graphics, cell, cellBounds))
						continue;
					// A control container editor's cells are drawn by its rendering control.
					Infragistics.Win.UltraWinEditors.UltraControlContainerEditor container = bounds.Key.EditorComponent as Infragistics.Win.UltraWinEditors.UltraControlContainerEditor;
					if (container != null && container.RenderingControl != null && !filterRow)
					{
						container.DrawCell(e.Graphics, cellBounds, cell.Value, cell.Text);
						continue;
					}
					ProgressBar progressEditor = bounds.Key.EditorComponent as ProgressBar;
					if (progressEditor != null && cell.Value is IConvertible && !(cell.Value is string) && progressEditor.Maximum > progressEditor.Minimum)
					{
						// A progress bar editor shows the number as a filled bar with its percentage.
						double fraction = Math.Max(0, Math.Min(1, (Convert.ToDouble(cell.Value) - progressEditor.Minimum) / (progressEditor.Maximum - progressEditor.Minimum)));
						Rectangle bar = Rectangle.Inflate(cellBounds, -2, -2);
						e.Graphics.DrawRectangle(SystemPens.ControlDark, bar.X, bar.Y, bar.Width - 1, bar.Height - 1);
						e.Graphics.FillRectangle(SystemBrushes.Highlight, bar.X + 1, bar.Y + 1, (int)((bar.Width - 2) * fraction), bar.Height - 2);
						TextRenderer.DrawText(e.Graphics, ((int)Math.Round(fraction * 100)) + "%", this.Font, bar, SystemColors.ControlText, flags | TextFormatFlags.HorizontalCenter);
						continue;
					}
					// An image cell shows its picture (scaled down to fit) in the middle of the whole cell, cut where the cell is scrolled partly off.
					Image picture = cell.Value as Image;
					if (picture != null && (bounds.Key.Style == ColumnStyle.Image || bounds.Key.Style == ColumnStyle.ImageWithShadow))
					{
						Rectangle whole = this.WholeCellBounds(bounds.Key, cellBounds);
						float scale = Math.Min(1f, Math.Min((float)whole.Width / picture.Width, (float)whole.Height / picture.Height));
						Size size = new Size((int)(picture.Width * scale), (int)(picture.Height * scale));
						System.Drawing.Drawing2D.GraphicsState unclipped = e.Graphics.Save();
						e.Graphics.IntersectClip(cellBounds);
						e.Graphics.DrawImage(picture, new Rectangle(whole.X + (whole.Width - size.Width) / 2, whole.Y + (whole.Height - size.Height) / 2, size.Width, size.Height));
						e.Graphics.Restore(unclipped);
						continue;
					}
					// A colour cell shows a swatch of its colour before its text.
					if (cell.Value is Color)
					{
						using (Brush swatch = new SolidBrush((Color)cell.Value))
							e.Graphics.FillRectangle(swatch, textBounds.X, textBounds.Y + (textBounds.Height - this.GlyphSize) / 2, this.GlyphSize, this.GlyphSize);
						textBounds.X += this.GlyphSize + 3;
						textBounds.Width -= this.GlyphSize + 3;
					}
					// The text in the fore colour of the cell's, else its row's cell appearance, else its value-based, else the column's cell appearance, else the row's, else the band's or the layout's cell or row appearance (grey on the add row and rows a filter leaves out).
					Color fore = cell.HasAppearance && !cell.Appearance.ForeColor.IsEmpty ? cell.Appearance.ForeColor
						: row.HasCellAppearance && !row.CellAppearance.ForeColor.IsEmpty ? row.CellAppearance.ForeColor
						: valueAppearance != null && !valueAppearance.ForeColor.IsEmpty ? valueAppearance.ForeColor
						: bounds.Key.HasCellAppearance && !bounds.Key.CellAppearance.ForeColor.IsEmpty ? bounds.Key.CellAppearance.ForeColor
						: !this.FixedCellColor(bounds.Key, a => a.ForeColor).IsEmpty ? this.FixedCellColor(bounds.Key, a => a.ForeColor) : this.RowColor(row, false);
					if (fore.IsEmpty)
						fore = this.OverrideForeColor(band);
					Color errorFore = cell.HasAppearance && !cell.Appearance.ForeColor.IsEmpty ? Color.Empty : this.DataErrorColor(cell, false);
					if (!errorFore.IsEmpty)
						fore = errorFore;
					if (row.ListObject == null && !filterRow)
						fore = SystemColors.GrayText;
					else if (!highlighted)
						fore = this.PaintFilteredCell(e.Graphics, row, bounds.Key, cellBounds, fore);
					// A cell in error shows the error mark at its right end.
					bool inError = this.CellDataError(cell) != null;
					if (inError)
						textBounds.Width = Math.Max(0, DataErrorMarkRect(cellBounds).Left - textBounds.X);
					// The text stands where the cell's, else the column's, the band's or the layout's cell appearance puts it (right or centred).
					HAlign align = new[] { cell.HasAppearance ? cell.Appearance : null, bounds.Key.HasCellAppearance ? bounds.Key.CellAppearance : null, band.Override.CellAppearance, this.displayLayout.Override.CellAppearance }
						.Select(a => a == null ? HAlign.Default : a.TextHAlign).FirstOrDefault(a => a != HAlign.Default);
					TextFormatFlags alignFlags = align == HAlign.Right ? TextFormatFlags.Right : align == HAlign.Center ? TextFormatFlags.HorizontalCenter : TextFormatFlags.Left;
					Font selectionFont = highlighted ? this.SelectionFont(cell, rowActive, cellFont ?? this.Font) : null;
					TextRenderer.DrawText(e.Graphics, cell.Text, selectionFont ?? cellFont ?? this.Font, textBounds, CellAlphaColor(cell, a => a.ForegroundAlpha, this.FilteredCellTextColor(e.Graphics, cell, textBounds, highlighted ? this.SelectionColor(cell, rowActive, false) : fore)), (cellBounds.Height > this.LineHeight && bounds.Key.CellMultiLineResolved == DefaultableBoolean.True ? (flags & ~TextFormatFlags.SingleLine) | TextFormatFlags.WordBreak : flags) | alignFlags);
					if (selectionFont != null)
						selectionFont.Dispose();
					if (inError)
						DrawDataErrorMark(e.Graphics, cellBounds);
				}
				if (cellFont != null)
					cellFont.Dispose();
				if (row != null && !filterRow && IsTemplateRow(row))
					this.DrawTemplateAddRowPromptInField(e.Graphics, row, y, flags);
				if (row != null)
					e.Graphics.DrawLine(SystemPens.ControlLight, this.RowIndent(band), y + headerLines * this.lineHeights[i] - 1, this.ClientSize.Width, y + headerLines * this.lineHeights[i] - 1);
			}
			this.DrawMergedCells(e.Graphics, flags);
			this.DrawRowConnectors(e.Graphics, lines);
			e.Graphics.Clip = clip;
			this.DrawRowSelectorHeaders(e.Graphics);
			this.DrawDataAreaFilter(e.Graphics);
			this.DrawEmptyRows(e.Graphics, this.LineTop(lines.Count));
			this.DrawEmptyMessage(e.Graphics, this.LineTop(lines.Count));
			this.UpdateHorizontalScrollBar();
			this.UpdateVerticalScrollBar(this.LinesHeight);
		}

		/// <summary>With no data source, no rows in it, or no row shown, draws the message enabled for that case below the lines: its area in its appearance's back colour and background picture, its image, its text in its font and colour.</summary>
		private void DrawEmptyMessage(Graphics graphics, int top)
		{
			UltraGridOverride o = this.displayLayout.Override;
			DefaultableBoolean enabled;
			string text;
			Appearance appearance;
			if (this.DataSource == null)
			{
				enabled = this.displayLayout.NoDataSourceMessageEnabled;
				text = this.displayLayout.NoDataSourceMessageText;
				appearance = this.displayLayout.NoDataSourceMessageAppearance;
			}
			else if (this.rows.Count == 0)
			{
				enabled = o.NoRowsInDataSourceMessageEnabled;
				text = o.NoRowsInDataSourceMessageText;
				appearance = o.NoRowsInDataSourceMessageAppearance;
			}
			// By index: the rows' enumerator lists every row (a million) before it gives the first.
			else if (Enumerable.Range(0, this.rows.Count).All(i => this.rows[i].HiddenResolved))
			{
				enabled = o.NoVisibleRowsMessageEnabled;
				text = o.NoVisibleRowsMessageText;
				appearance = o.NoVisibleRowsMessageAppearance;
			}
			else
				return;
			if (enabled != DefaultableBoolean.True)
				return;
			Rectangle area = new Rectangle(0, Math.Max(0, top), this.ClientSize.Width, Math.Max(0, this.ClientSize.Height - Math.Max(0, top)));
			AppearancePainting.FillBackground(graphics, area, appearance);
			Image image = appearance.Image as Image;
			if (image != null)
			{
				graphics.DrawImage(image, area.X + (area.Width - image.Width) / 2, area.Y + area.Height / 2 - image.Height - 4, image.Width, image.Height);
				area = new Rectangle(area.X, area.Y + area.Height / 2, area.Width, area.Height / 2);
			}
			using (Font font = AppearancePainting.CreateFont(this.Font, appearance.FontData))
				TextRenderer.DrawText(graphics, text ?? string.Empty, font ?? this.Font, area, appearance.ForeColor.IsEmpty ? SystemColors.GrayText : appearance.ForeColor,
					TextFormatFlags.HorizontalCenter | (image != null ? TextFormatFlags.Top : TextFormatFlags.VerticalCenter) | TextFormatFlags.WordBreak | TextFormatFlags.NoPrefix);
		}

		/// <summary>A cell's button face in the band's, else the layout's ButtonStyle (Default: the system's button).</summary>
		private void DrawCellButton(Graphics graphics, Rectangle button, UltraGridBand band)
		{
			UIElementButtonStyle style = band.Override.ButtonStyle != UIElementButtonStyle.Default ? band.Override.ButtonStyle : this.displayLayout.Override.ButtonStyle;
			if (style == UIElementButtonStyle.Default)
				ControlPaint.DrawButton(graphics, button, ButtonState.Normal);
			else
				StyleLook.DrawButton(graphics, button, style, null);
		}

		/// <summary>Whether the column's cells have a drop-down button: a drop-down style, or a value list in a column of the default style.</summary>
		private static bool HasDropDownButton(UltraGridColumn column)
		{
			return column.Style == ColumnStyle.DropDown || column.Style == ColumnStyle.DropDownList || column.Style == ColumnStyle.DropDownValidate || column.Style == ColumnStyle.DropDownCalendar
				|| (column.Style == ColumnStyle.Default && column.ValueList != null);
		}

		/// <summary>Whether the cell shows its button: always, while it or its row is active, or (OnMouseEnter, Default) while the mouse is over it.</summary>
		private bool ShowsCellButton(UltraGridCell cell)
		{
			switch (cell.Column.ButtonDisplayStyle)
			{
				case ButtonDisplayStyle.Always:
					return true;
				case ButtonDisplayStyle.OnCellActivate:
					return cell == this.ActiveCell;
				case ButtonDisplayStyle.OnRowActivate:
					return cell.Row == this.ActiveRow;
				default:
					return this.elementsUnderMouse.OfType<CellUIElement>().Any(c => c.Cell == cell);
			}
		}

		/// <summary>Asks the draw filter whether it takes the phase of the element; true when it drew it.</summary>
		private bool FilterDraws(Graphics graphics, UIElement element, DrawPhase phase)
		{
			UIElementDrawParams drawParams = new UIElementDrawParams { Graphics = graphics, Element = element, ElementDrawingRect = element.Rect, Font = this.Font, DrawPhase = phase };
			return this.DrawFilter != null && (this.DrawFilter.GetPhasesToFilter(ref drawParams) & phase) != 0 && this.DrawFilter.DrawElement(phase, ref drawParams);
		}

		/// <summary>A draw filter that asks for the data area's element (rows and columns region) draws after it.</summary>
		private void DrawDataAreaFilter(Graphics graphics)
		{
			if (this.DrawFilter == null)
				return;
			RowColRegionIntersectionUIElement element = new RowColRegionIntersectionUIElement(this.displayLayout.UIElement);
			element.Rect = this.ClientRectangle;
			UIElementDrawParams drawParams = new UIElementDrawParams { Graphics = graphics, Element = element, ElementDrawingRect = element.Rect };
			if ((this.DrawFilter.GetPhasesToFilter(ref drawParams) & DrawPhase.AfterDrawElement) != 0)
				this.DrawFilter.DrawElement(DrawPhase.AfterDrawElement, ref drawParams);
		}

		/// <summary>A left press on a cell makes its row and the cell active, selects the cell where its band selects single cells, or its row where the layout's click selects single rows (raising BeforeSelectChange, whose cancel keeps the selection, then AfterSelectChange) and raises ClickCellButton for a button column; a left press on a column header goes to OnHeaderMouseDown.</summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			// A press shares one layout of the lines until what it does redraws the grid (OnInvalidated).
			this.holdsLines = true;
			try
			{
				this.PressMouse(e);
			}
			finally
			{
				this.holdsLines = false;
				this.heldLines = null;
			}
		}

		/// <summary>Whether GetLines keeps the lines it lays out in heldLines (while a press is handled).</summary>
		private bool holdsLines;

		protected override void OnInvalidated(InvalidateEventArgs e)
		{
			if (this.holdsLines)
				this.heldLines = null;
			base.OnInvalidated(e);
		}

		private void PressMouse(MouseEventArgs e)
		{
			this.mouseDownPoint = e.Location;
			this.mouseActivating = true;
			this.Focus();
			this.mouseActivating = false;
			// A left press on a button element (e.g. a check box a creation filter put in a header) is its click.
			ButtonUIElementBase button = e.Button == MouseButtons.Left ? this.displayLayout.UIElement.ElementFromPoint(e.Location) as ButtonUIElementBase : null;
			if (button != null)
			{
				button.OnClick();
				this.Invalidate();
				return;
			}
			// A left press on a sizable row's bottom edge sizes the row (UltraGrid.RowSizing.cs).
			if (e.Button == MouseButtons.Left && this.OnRowSizingMouseDown(e.Location))
			{
				base.OnMouseDown(e);
				return;
			}
			if (e.Button == MouseButtons.Left && (this.OnFixedRowButtonMouseDown(e.Location) || this.OnRowSelectorTemplateMouseDown(e.Location) || this.OnRowSelectorHeaderMouseDown(e.Location) || this.OnRowSelectorMouseDown(e.Location)))
			{
				base.OnMouseDown(e);
				return;
			}
			// A left press on a row's expansion indicator expands or collapses the row.
			int lineY;
			UltraGridRow lineRow = e.Button == MouseButtons.Left ? this.GetLineAt(e.Location, out lineY) as UltraGridRow : null;
			if (lineRow != null && e.X < this.RowIndent(lineRow.Band) && e.X >= this.RowIndent(lineRow.Band) - BandIndent && this.ShowsExpansionIndicator(lineRow))
			{
				this.EndCellEdit(true);
				lineRow.Expanded = !lineRow.Expanded;
				base.OnMouseDown(e);
				return;
			}
			// A left press on a sizable header edge (or cell border) sizes its column.
			if (e.Button == MouseButtons.Left && this.OnColumnSizingMouseDown(e.Location))
			{
				base.OnMouseDown(e);
				return;
			}
			// A press on the active header that the user may edit opens its edit box (UltraGrid.HeaderEditing.cs).
			if (e.Button == MouseButtons.Left && this.OnEditableHeaderMouseDown(e.Location))
			{
				base.OnMouseDown(e);
				return;
			}
			if (e.Button == MouseButtons.Left && this.OnCardAreaMouseDown(e.Location))
			{
				base.OnMouseDown(e);
				return;
			}
			if (e.Button == MouseButtons.Left && (this.OnGroupByMouseDown(e.Location) || this.OnAddNewBoxMouseDown(e.Location)))
			{
				base.OnMouseDown(e);
				return;
			}
			if (e.Button == MouseButtons.Left && (this.OnFilterOperatorLineMouseDown(e.Location) || this.OnGroupHeaderMouseDown(e.Location) || this.OnChildBandLineMouseDown(e.Location)))
			{
				base.OnMouseDown(e);
				return;
			}
			UltraGridCell cell = e.Button == MouseButtons.Left ? this.GetCellFromPoint(e.Location) : null;
			if (cell != null && IsFilterRow(cell.Row) && this.OnFilterCellMouseDown(cell, e.Location))
			{
				this.Invalidate();
				base.OnMouseDown(e);
				return;
			}
			if (cell != null)
			{
				this.lastCellDown = cell;
				this.lastCellDownTime = Environment.TickCount;
				UltraGridCell anchor = this.activeCell;
				this.ActiveRow = cell.Row;
				this.ActiveCell = cell;
				// A plain press on a cell drops the columns selected by their headers.
				if (this.selected.Columns.Count > 0 && (Control.ModifierKeys & (Keys.Control | Keys.Shift)) == 0)
					this.selected.Columns.Clear();
				BeforeSelectChangeEventArgs before = new BeforeSelectChangeEventArgs(typeof(UltraGridCell));
				bool cellRange = (Control.ModifierKeys & Keys.Shift) != 0 && anchor != null && anchor.Band == cell.Band && this.SelectsCellsByClick(cell.Column);
				if (cellRange && !this.OnBeforeSelectChange(before))
					this.SelectCellRange(this.cellRangeAnchor != null && this.cellRangeAnchor.Band == cell.Band ? this.cellRangeAnchor : anchor, cell);
				else if ((Control.ModifierKeys & Keys.Shift) == 0 && this.RangeSelected(cell))
					this.selected.Cells.Reset();
				else if ((this.GetSelectTypeCell(cell.Band) == SelectType.Single || this.GetCellClickAction(cell.Column) == CellClickAction.CellSelect) && !(this.selected.Cells.Count == 1 && this.selected.Cells[0] == cell)
					&& !this.OnBeforeSelectChange(before))
				{
					this.selected.Cells.Reset();
					this.selected.Columns.Reset();
					this.selected.Cells.Add(cell);
				}
				bool rowsByKeys = this.SelectRowOnCellClick(cell);
				if (cell.Column.Style == ColumnStyle.Button && this.ClickCellButton != null)
					this.ClickCellButton(this, new CellEventArgs(cell));
				if (this.ClickCell != null)
					this.ClickCell(this, new ClickCellEventArgs(cell));
				// A Ctrl or Shift click that selected rows or cells edits nothing.
				if (rowsByKeys || cellRange)
				{
					this.EndCellEdit(true);
					this.Invalidate();
					base.OnMouseDown(e);
					return;
				}
				// A control container editor hosts its editing control over the clicked cell.
				Infragistics.Win.UltraWinEditors.UltraControlContainerEditor hosting = cell.Column.EditorComponent as Infragistics.Win.UltraWinEditors.UltraControlContainerEditor;
				Rectangle? hostBounds = this.GetCellRect(cell);
				if (hosting != null && hosting.EditingControl != null && !IsFilterRow(cell.Row) && hostBounds.HasValue)
				{
					this.EndCellEdit(true);
					hosting.EditCell(this, hostBounds.Value, cell, e.Location);
					this.Invalidate();
					base.OnMouseDown(e);
					return;
				}
				// Where a click edits (the default), the cell goes into edit mode (or its band's template opens where it opens so); a filter row cell always does.
				CellClickAction clickAction = this.GetCellClickAction(cell.Column);
				if ((clickAction == CellClickAction.Default || clickAction == CellClickAction.Edit || clickAction == CellClickAction.EditAndSelectText) && this.OpensRowEditTemplate(cell.Row, RowEditTemplateUIType.OnEnterEditMode))
					cell.Row.ShowEditTemplate();
				else if ((IsFilterRow(cell.Row) || clickAction == CellClickAction.Default || clickAction == CellClickAction.Edit || clickAction == CellClickAction.EditAndSelectText)
					&& this.BeginCellEdit(cell, null) && this.editControl is ComboBox && this.editAutoSuggest == null
					&& (((ComboBox)this.editControl).DropDownStyle == ComboBoxStyle.DropDownList || e.X >= this.editControl.Right - SystemInformation.VerticalScrollBarWidth))
				{
					// The list drops down from a press on the cell's button, or anywhere on a cell that takes no typed text (a press on the
					// text of one that does edits it; Alt+Down or F4 drops the list). A drop-down's list drops down as the grid of its rows.
					if (this.editControl is UltraDropDown.CellList)
						((UltraDropDown.CellList)this.editControl).ShowList();
					else
						((ComboBox)this.editControl).DroppedDown = true;
				}
				// Edit puts the caret where the click was; EditAndSelectText keeps the whole text selected.
				TextBox clicked = this.editCell == cell && clickAction != CellClickAction.EditAndSelectText ? this.editControl as TextBox : null;
				if (clicked != null)
				{
					int at = 0;
					while (at < clicked.Text.Length && TextRenderer.MeasureText(clicked.Text.Substring(0, at + 1), clicked.Font, Size.Empty, TextFormatFlags.NoPadding).Width <= e.X - clicked.Left - 2)
						at++;
					clicked.Select(at, 0);
				}
				this.Redraw();
			}
			else if (e.Button == MouseButtons.Left)
				this.OnHeaderMouseDown(e.Location);
			base.OnMouseDown(e);
		}

		/// <summary>A wheel turn handed on by the control that has the wheel (an open list's owner) scrolls the rows as one over the grid does.</summary>
		internal void TurnWheel(int delta)
		{
			this.OnMouseWheel(new MouseEventArgs(MouseButtons.None, 0, 0, 0, delta));
		}

		protected override void OnMouseWheel(MouseEventArgs e)
		{
			// The wheel handed on by the edited cell's combo while its list is dropped down has scrolled that list: the edit goes on.
			if (this.editControl is ComboBox && ((ComboBox)this.editControl).DroppedDown)
				return;
			this.EndCellEdit(true);
			base.OnMouseWheel(e);
			if (this.ScrollCardAreaAt(e.Location, -Math.Sign(e.Delta)))
				return;
			// BeforeRowRegionScroll comes (and can cancel) where the rows have room to scroll that way.
			int offset = this.scrollOffset, target = Math.Max(0, Math.Min(offset - Math.Sign(e.Delta) * 3 * this.LineHeight, this.LinesHeight - this.RowsAreaHeight));
			if (target == offset || !this.OnBeforeRowRegionScroll())
				return;
			this.scrollOffset -= Math.Sign(e.Delta) * 3 * this.LineHeight;
			this.GetLines();
			this.Redraw();
			if (this.scrollOffset != offset)
				this.OnAfterRowRegionScroll();
		}

		protected override void OnResize(EventArgs e)
		{
			this.SyncUIElement();
			base.OnResize(e);
			this.Invalidate();
		}
		/// <summary>Raises BeforeColumnChooserDisplayed with a column chooser dialog for this grid and shows the dialog unless a handler cancelled (what the row selector header's chooser button does).</summary>
		public void ShowColumnChooser()
		{
			ColumnChooserDialog dialog = new ColumnChooserDialog();
			dialog.ColumnChooserControl.SourceGrid = this;
			BeforeColumnChooserDisplayedEventArgs e = new BeforeColumnChooserDisplayedEventArgs { Dialog = dialog };
			if (this.BeforeColumnChooserDisplayed != null)
				this.BeforeColumnChooserDisplayed(this, e);
			if (e.Cancel)
			{
				dialog.Dispose();
				return;
			}
			dialog.Owner = this.FindForm();
			dialog.Show();
		}
		/// <summary>Raises InitializeRow again for a row whose cells changed.</summary>
		internal void ReinitializeRow(UltraGridRow row)
		{
			if (this.InitializeRow != null)
				this.InitializeRow(this, new InitializeRowEventArgs(row, true));
		}
		/// <summary>Puts the layout's settings back to their defaults: the layout's Override, and each band's Override and header lines.</summary>
		public void ResetDisplayLayout()
		{
			this.displayLayout.Override.Reset();
			foreach (UltraGridBand band in this.displayLayout.Bands)
			{
				band.Override.Reset();
				band.ColHeaderLines = 1;
			}
		}
		// Editing, expansion, sorting and filtering by mouse and keyboard. A cell in edit mode has a plain
		// text box (a drop-down list for a column whose value list has items) over it; Enter, Tab, the
		// up and down keys or leaving it write the value back, Escape drops it. A check box column's
		// cell toggles on a click.
		private Control editControl;
		private UltraGridCell editCell;
		/// <summary>The text the edit control showed when the edit began (null when it began with a typed key).</summary>
		private string editStartText;
		private bool endingEdit;
		private bool mouseActivating;

		/// <summary>Counts additions, removals and resets of the bound lists, so sorted rows sort again.</summary>
		internal int ListVersion { get; private set; }

		/// <summary>The text in the edit control while a cell is in edit mode (null otherwise).</summary>
		internal string EditText
		{
			get { return this.editControl == null ? null : this.editControl.Text; }
		}

		/// <summary>The template add row shows the band's (else the layout's) prompt in its prompt appearance's colour and font, across the row where no SpecialRowPromptField column shows it, while none of its cells is active.</summary>
		private bool DrawTemplateAddRowPrompt(Graphics graphics, UltraGridRow row, int y, TextFormatFlags flags)
		{
			string prompt = this.TemplateAddRowPromptText(row.Band);
			// A prompt in its SpecialRowPromptField column is drawn in that cell of the row (UltraGrid.SpecialRowPrompt.cs).
			if (string.IsNullOrEmpty(prompt) || (this.activeCell != null && this.activeCell.Row == row) || this.SpecialRowPromptColumn(row.Band) != null)
				return false;
			Rectangle bounds = new Rectangle(this.RowIndent(row.Band) + 3, y, this.ClientSize.Width - this.RowIndent(row.Band) - 6, this.LineHeight);
			this.DrawPromptText(graphics, prompt, bounds, flags);
			return true;
		}

		private UltraGridOverride BandOverride(UltraGridBand band)
		{
			return band == null ? this.displayLayout.Override : band.Override;
		}

		private HeaderClickAction GetHeaderClickAction(UltraGridBand band)
		{
			HeaderClickAction action = this.BandOverride(band).HeaderClickAction;
			return action != HeaderClickAction.Default ? action : this.displayLayout.Override.HeaderClickAction;
		}

		/// <summary>Whether header clicks only set the sort indicators and the code sorts the data (external sorting).</summary>
		internal bool SortsExternally(UltraGridBand band)
		{
			HeaderClickAction action = this.GetHeaderClickAction(band);
			return action == HeaderClickAction.ExternalSortSingle || action == HeaderClickAction.ExternalSortMulti;
		}

		/// <summary>Whether rows a filter leaves out are hidden (else they are shown in the filter appearances, greyed where disabled).</summary>
		internal bool HidesFilteredOutRows(UltraGridBand band)
		{
			RowFilterAction action = this.BandOverride(band).RowFilterAction != RowFilterAction.Default ? this.BandOverride(band).RowFilterAction : this.displayLayout.Override.RowFilterAction;
			return action != RowFilterAction.AppearancesOnly && action != RowFilterAction.DisableFilteredOutRows && action != RowFilterAction.FilterCells;
		}

		/// <summary>Whether the column filters: as set on the column, else the band, else the layout; where none sets it, a filter row asked for turns filtering on.</summary>
		private bool AllowsFiltering(UltraGridColumn column)
		{
			if (column.AllowRowFiltering != DefaultableBoolean.Default)
				return column.AllowRowFiltering == DefaultableBoolean.True;
			DefaultableBoolean allow = this.BandOverride(column.Band).AllowRowFiltering;
			allow = allow != DefaultableBoolean.Default ? allow : this.displayLayout.Override.AllowRowFiltering;
			return allow == DefaultableBoolean.True || (allow == DefaultableBoolean.Default && this.UsesFilterRow(column.Band));
		}

		private bool UsesFilterRow(UltraGridBand band)
		{
			FilterUIType type = this.BandOverride(band).FilterUIType != FilterUIType.Default ? this.BandOverride(band).FilterUIType : this.displayLayout.Override.FilterUIType;
			return type == FilterUIType.FilterRow;
		}

		/// <summary>The filter button of a column header where the column filters by drop-down (not by filter row); null otherwise.</summary>
		private Rectangle? FilterButtonRect(UltraGridColumn column, Rectangle header)
		{
			if (!this.AllowsFiltering(column) || this.UsesFilterRow(column.Band))
				return null;
			int right = header.Right - (this.AllowsRowSummaries(column) ? this.LineHeight : 0);
			return new Rectangle(right - this.LineHeight + 3, header.Y + 3, this.LineHeight - 6, header.Height - 6);
		}

		private bool ShowsFilterRow(UltraGridBand band)
		{
			return this.UsesFilterRow(band) && band.Columns.Any(c => !c.Hidden && this.AllowsFiltering(c));
		}

		private AllowAddNew GetAllowAddNew(UltraGridBand band)
		{
			return this.BandOverride(band).AllowAddNew != AllowAddNew.No ? this.BandOverride(band).AllowAddNew : this.displayLayout.Override.AllowAddNew;
		}

		private CellClickAction GetCellClickAction(UltraGridColumn column)
		{
			return column.CellClickAction != CellClickAction.Default ? column.CellClickAction : this.GetCellClickAction(column.Band);
		}

		/// <summary>The band's, else the layout's cell click action.</summary>
		private CellClickAction GetCellClickAction(UltraGridBand band)
		{
			CellClickAction action = this.BandOverride(band).CellClickAction;
			return action != CellClickAction.Default ? action : this.displayLayout.Override.CellClickAction;
		}

		private static bool IsFilterRow(UltraGridRow row)
		{
			return row.ListObject == null && row.ParentCollection != null && row == row.ParentCollection.FilterRow;
		}

		internal static bool IsTemplateRow(UltraGridRow row)
		{
			return row.ListObject == null && row.ParentCollection != null && !IsFilterRow(row) && !row.IsGroupByRow;
		}

		/// <summary>Rows show an expansion indicator where the settings say always; else rows with child rows of a shown child band (unless the settings say never).</summary>
		private bool ShowsExpansionIndicator(UltraGridRow row)
		{
			if (row.ListObject == null)
				return false;
			ShowExpansionIndicator show = this.BandOverride(row.Band).ExpansionIndicator != ShowExpansionIndicator.Default ? this.BandOverride(row.Band).ExpansionIndicator : this.displayLayout.Override.ExpansionIndicator;
			bool childBands = this.displayLayout.ViewStyle != ViewStyle.SingleBand && this.displayLayout.Bands.Cast<UltraGridBand>().Any(b => b.ParentBand == row.Band && !b.HiddenResolved);
			return show == ShowExpansionIndicator.Always || (childBands && show != ShowExpansionIndicator.Never && row.HasChild());
		}

		/// <summary>Where a band's cells start: indented by band depth, and by one more step for the expansion indicators when the grid shows child bands or always shows indicators (in the horizontal view, right of the parent band).</summary>
		private int RowIndent(UltraGridBand band)
		{
			if (band.ParentBand != null && this.ShowsBandsHorizontally)
				return this.HorizontalBandIndent(band);
			bool hasChildBands = (this.displayLayout.ViewStyle != ViewStyle.SingleBand && this.displayLayout.Bands.Cast<UltraGridBand>().Any(b => b.ParentBand != null && !b.HiddenResolved))
				|| this.displayLayout.Override.ExpansionIndicator == ShowExpansionIndicator.Always || this.displayLayout.Bands.Cast<UltraGridBand>().Any(b => b.Override.ExpansionIndicator == ShowExpansionIndicator.Always);
			return (band.Depth + (hasChildBands ? 1 : 0)) * BandIndent + this.GroupByIndent(band);
		}

		private Rectangle ExpansionIndicatorRect(UltraGridRow row, int y)
		{
			return new Rectangle(this.RowIndent(row.Band) - BandIndent + 3, y + (this.LineHeight - 9) / 2, 9, 9);
		}

		/// <summary>An expansion indicator: a box with a minus, a plus while collapsed.</summary>
		private static void DrawExpansionIndicator(Graphics graphics, Rectangle box, bool expanded)
		{
			graphics.FillRectangle(SystemBrushes.Window, box);
			graphics.DrawRectangle(SystemPens.ControlDark, box);
			graphics.DrawLine(SystemPens.ControlText, box.Left + 2, box.Top + 4, box.Right - 2, box.Top + 4);
			if (!expanded)
				graphics.DrawLine(SystemPens.ControlText, box.Left + 4, box.Top + 2, box.Left + 4, box.Bottom - 2);
		}

		/// <summary>The line at the point (a RowsCollection for a caption line, an UltraGridRow for a row), or null.</summary>
		private object GetLineAt(Point point, out int y)
		{
			List<object> lines = this.GetLines();
			int index = RowStart(lines, this.LineIndexAt(point.Y));
			y = index >= 0 ? this.LineTop(index) : 0;
			return index >= 0 && index < lines.Count ? lines[index] : null;
		}

		/// <summary>Puts the cell in edit mode (after BeforeEnterEditMode, which can cancel): a check box cell toggles at once; other cells get an edit control holding the typed text or the value. False when the cell can't be edited.</summary>
		internal bool BeginCellEdit(UltraGridCell cell, string typed)
		{
			if (cell == null || cell.IsInEditMode || cell.Column.Style == ColumnStyle.Button || cell.Column.Style == ColumnStyle.Image || cell.Column.Style == ColumnStyle.ImageWithShadow)
				return false;
			bool filterCell = IsFilterRow(cell.Row);
			if (filterCell ? !this.AllowsFiltering(cell.Column) || this.GetFilterOperandStyle(cell.Column) == FilterOperandStyle.None : !cell.CanEnterEditMode || this.IsDisabledByFilter(cell.Row))
				return false;
			this.EndCellEdit(true);
			if (this.activeCell != cell)
				this.ActiveCell = cell;
			if (this.activeCell != cell)
				return false;
			CancelEventArgs enter = new CancelEventArgs();
			if (this.BeforeEnterEditMode != null)
				this.BeforeEnterEditMode(this, enter);
			Rectangle? bounds = this.GetCellRect(cell);
			if (enter.Cancel || bounds == null)
				return false;
			if (!filterCell && OptionSetOf(cell.Column) != null)
				return this.PickOptionSetItem(cell, OptionSetOf(cell.Column), bounds.Value);
			if (!filterCell && cell.EditorResolved is CheckEditor)
			{
				object check = IsOptionColumn(cell.Column) ? true : this.NextCheckValue(cell);
				this.SetEditorValue(cell, check);
				this.RaiseCellChange(cell);
				this.CommitCellValue(cell, check);
				if (IsOptionColumn(cell.Column))
					this.ClearOtherOptions(cell);
				return true;
			}
			if (!filterCell && this.EditCheckedItems(cell, bounds.Value))
				return true;
			if (!filterCell && this.BeginEditorEdit(cell, bounds.Value))
				return true;
			IList items = filterCell ? this.GetFilterOperandItems(cell) : GetListItems(cell.Column);
			Control control;
			if (items != null)
			{
				ComboBox combo = !filterCell && cell.Column.ValueList is UltraDropDown ? new UltraDropDown.CellList((UltraDropDown)cell.Column.ValueList) : new CellListCombo(delta => this.editAutoSuggest != null && this.editAutoSuggest.Wheel(delta));
				combo.DropDownStyle = ComboBoxStyle.DropDownList;
				foreach (ValueListItem item in items)
					combo.Items.Add(item);
				combo.DisplayMember = "DisplayText";
				foreach (ValueListItem item in items)
					if (object.Equals(item.DataValue, cell.Value) || (item.DataValue != null && cell.Value != null && item.DataValue.ToString() == cell.Value.ToString()) || item.DisplayText == cell.Text)
						combo.SelectedItem = item;
				combo.SelectionChangeCommitted += (s, e) =>
				{
					ValueListItem item = (ValueListItem)combo.SelectedItem;
					UltraDropDown dropDown = cell.Column.ValueList as UltraDropDown;
					if (dropDown != null)
						dropDown.SelectRow(combo.SelectedIndex);
					this.SetEditorValue(cell, item == null ? null : item.DataValue);
					this.RaiseCellChange(cell);
					if (filterCell)
						this.OnFilterCellTextChanged(cell, item == null ? string.Empty : Convert.ToString(item.DataValue));
				};
				if (cell.Column.ValueList is UltraDropDown)
					((UltraDropDown)cell.Column.ValueList).WatchList(combo);
				combo.DropDownClosed += (s, e) =>
				{
					if (this.AfterCellListCloseUp != null)
						this.AfterCellListCloseUp(this, new CellEventArgs(cell));
				};
				this.AttachAutoComplete(combo, cell, items);
				control = combo;
			}
			else if (!filterCell && !string.IsNullOrEmpty(cell.Column.MaskInput) && cell.Column.EditorComponent == null && cell.Column.EditorControl == null)
				control = this.MaskedCellEditor(cell);
			else if (!filterCell && (cell.Column.Style == ColumnStyle.DropDownList || (cell.Column.Style == ColumnStyle.Default && cell.Column.EditorComponent == null && cell.Column.EditorControl == null)
				|| (cell.Column.EditorComponent ?? cell.Column.EditorControl) is DateTimePicker) && cell.Value is DateTime)
			{
				// A date cell of a plain or date editor (date editor, calendar combo) column, or whose column allows no typing, gets a date editor: its drop-down calendar picks the date; DropDownList drops typed keys.
				System.Globalization.DateTimeFormatInfo format = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat;
				DateTimePicker picker = new Infragistics.Win.UltraWinEditors.UltraDateTimeEditor { Format = DateTimePickerFormat.Custom, CustomFormat = format.ShortDatePattern + " " + format.LongTimePattern, Value = (DateTime)cell.Value,
					DropDownStyle = cell.Column.Style == ColumnStyle.DropDownList ? Infragistics.Win.DropDownStyle.DropDownList : Infragistics.Win.DropDownStyle.Default };
				picker.ValueChanged += (s, e) =>
				{
					this.SetEditorValue(cell, picker.Value);
					this.RaiseCellChange(cell);
				};
				control = picker;
			}
			else if (!filterCell && (cell.Column.EditorComponent ?? cell.Column.EditorControl) is Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown)
			{
				// A calculator column's cell is edited in a calculator drop-down: its arrow (or F4) drops a calculator down whose result goes in the cell.
				ComboBox calculator = new Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown { Text = typed ?? Convert.ToString(cell.Value) };
				calculator.TextChanged += (s, e) =>
				{
					this.SetEditorValue(cell, calculator.Text);
					this.RaiseCellChange(cell);
				};
				control = calculator;
			}
			else
			{
				object value = cell.Value;
				string text = filterCell ? this.GetFilterOperandText(cell.Row, cell.Column) : value == null || value is DBNull ? string.Empty : value.ToString();
				// A numeric editor column's cell takes digits, the sign and (with decimal places) the decimal separator only.
				NumericUpDown numeric = filterCell ? null : cell.Column.EditorComponent as NumericUpDown;
				Func<char, bool> refused = c => numeric != null && !char.IsControl(c) && !char.IsDigit(c) && c != '-'
					&& (numeric.DecimalPlaces == 0 || c.ToString() != System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator);
				if (typed != null && refused(typed[0]))
					typed = null;
				TextBox box = new TextBox { BorderStyle = BorderStyle.FixedSingle, Multiline = !filterCell && bounds.Value.Height > this.LineHeight, Text = typed ?? text };
				box.KeyPress += (s, e) => e.Handled |= refused(e.KeyChar);
				// The cell's text editor edits in this box while the cell is in edit mode (a spell checker reads it there).
				EditorWithText textEditor = filterCell ? null : cell.EditorResolved as EditorWithText;
				if (textEditor != null && textEditor.HostControl == null)
					textEditor.Lend(box);
				// The column's spell checker checks the box as it checks a text box, and a right click there shows the grid's context menu.
				if (!filterCell && cell.Column.SpellChecker != null)
					cell.Column.SpellChecker.SetSpellCheckerSettings(box, new Infragistics.Win.UltraWinSpellChecker.SpellCheckerSettings(true));
				if (this.ContextMenu != null)
					box.ContextMenu = this.ContextMenu;
				if (filterCell)
					box.KeyDown += this.OnFilterEditKeyDown;
				if (filterCell && typed != null)
					this.OnFilterCellTextChanged(cell, typed);
				box.TextChanged += (s, e) =>
				{
					if (filterCell)
						this.OnFilterCellTextChanged(cell, box.Text);
					this.SetEditorValue(cell, box.Text);
					this.RaiseCellChange(cell);
				};
				control = box;
			}
			control.Bounds = filterCell ? this.FilterOperandRect(cell.Row, cell.Column, bounds.Value) : bounds.Value;
			control.Font = this.Font;
			// A list is as wide as its longest line.
			ComboBox list = control as ComboBox;
			if (list != null && items != null)
				foreach (ValueListItem item in items)
					list.DropDownWidth = Math.Max(list.DropDownWidth, TextRenderer.MeasureText(item.DisplayText ?? string.Empty, this.Font).Width + SystemInformation.VerticalScrollBarWidth + 4);
			control.KeyDown += this.OnEditControlKeyDown;
			control.PreviewKeyDown += (s, e) => { if (e.KeyCode == Keys.Tab) e.IsInputKey = true; };
			// The second press of a double click lands on the editor that the first press opened: it is the cell's double click.
			control.MouseDown += (s, e) =>
			{
				if (e.Button == MouseButtons.Left && cell == this.lastCellDown && Environment.TickCount - this.lastCellDownTime <= SystemInformation.DoubleClickTime)
					this.BeginInvoke((MethodInvoker)(() => this.OnMouseDoubleClick(new MouseEventArgs(MouseButtons.Left, 2, control.Left + e.X, control.Top + e.Y, 0))));
			};
			control.Leave += (s, e) => { if (!this.PickingSuggestion) this.EndCellEdit(true); };
			this.editCell = cell;
			this.editControl = control;
			cell.EnterEditMode(true);
			this.Controls.Add(control);
			// Mono wraps a multiline box's text, given before its handle was made, at the box's first width: wrapping again takes its width.
			if (control is TextBox && ((TextBox)control).Multiline)
			{
				((TextBox)control).WordWrap = false;
				((TextBox)control).WordWrap = true;
			}
			control.Focus();
			this.TypeIntoAutoComplete(typed);
			this.editStartText = typed == null ? control.Text : null;
			TextBox textBox = control as TextBox;
			if (textBox != null)
			{
				if (typed != null)
					textBox.Select(textBox.Text.Length, 0);
				else
					textBox.SelectAll();
			}
			if (this.AfterEnterEditMode != null)
				this.AfterEnterEditMode(this, EventArgs.Empty);
			return true;
		}

		/// <summary>The items a column's value list (a drop-down grid's rows) or editor control offers (null when it has none to list).</summary>
		private static IList GetListItems(UltraGridColumn column)
		{
			UltraDropDown dropDown = column.ValueList as UltraDropDown;
			if (dropDown != null && dropDown.ItemCount > 0)
				return dropDown.GetRowItems();
			ValueList valueList = column.ValueList as ValueList;
			if (valueList != null && valueList.ValueListItems.Count > 0)
				return valueList.ValueListItems;
			BindableValueList bindable = column.ValueList as BindableValueList;
			if (bindable != null && bindable.ValueListItems.Count > 0)
				return bindable.ValueListItems;
			return column.EditorComponentItems;
		}

		/// <summary>The auto-complete of the list cell being edited (null when its column's AutoCompleteMode completes nothing).</summary>
		private AutoSuggestList editAutoSuggest;

		/// <summary>Where the column's AutoCompleteMode completes, its list cell takes typing: the combo editor's auto-complete appends and suggests from the list's items as the column's AutoCompleteMode and AutoSuggestFilterMode say (the column's value list formats the suggestions). Where the column leaves them Default, a combo editor given as its editor control has the say. A drop-down list column (or editor) takes no typed text.</summary>
		private void AttachAutoComplete(ComboBox combo, UltraGridCell cell, IList items)
		{
			UltraGridColumn column = cell.Column;
			Infragistics.Win.UltraWinEditors.UltraComboEditor editor = (column.EditorComponent ?? column.EditorControl) as Infragistics.Win.UltraWinEditors.UltraComboEditor;
			Func<AutoCompleteMode> mode = () => column.AutoCompleteMode != AutoCompleteMode.Default || editor == null ? column.AutoCompleteMode : editor.AutoCompleteMode;
			Func<AutoSuggestFilterMode> filter = () => column.AutoSuggestFilterMode != AutoSuggestFilterMode.Default || editor == null ? column.AutoSuggestFilterMode : editor.AutoSuggestFilterMode;
			// A value list (also a drop-down grid) completes to its items' display texts.
			IValueList valueList = column.ValueList;
			Func<IList<string>> texts = () => valueList != null ? Enumerable.Range(0, valueList.ItemCount).Select(i => valueList.GetText(i) ?? string.Empty).ToList() : items.Cast<ValueListItem>().Select(i => i.DisplayText ?? string.Empty).ToList();
			AutoSuggestList suggest = new AutoSuggestList(combo, texts, mode, filter, () => column.ValueList as ValueList, (text, typed) =>
			{
				combo.Text = text;
				combo.SelectionStart = typed;
				combo.SelectionLength = text.Length - typed;
				this.SetEditorValue(cell, text);
				this.RaiseCellChange(cell);
			});
			if (column.Style == ColumnStyle.DropDownList || (editor != null && editor.DropDownStyle == DropDownStyle.DropDownList) || (IsFilterRow(cell.Row) && !suggest.Active))
				return;
			// A list cell the column's style lets take text takes typed text; the auto-complete (where its mode completes) completes it.
			combo.DropDownStyle = ComboBoxStyle.DropDown;
			if (!suggest.Active)
			{
				combo.TextChanged += (s, e) =>
				{
					if (combo.SelectedItem == null || ((ValueListItem)combo.SelectedItem).DisplayText != combo.Text)
					{
						this.SetEditorValue(cell, combo.Text);
						this.RaiseCellChange(cell);
					}
				};
				return;
			}
			combo.KeyPress += (s, e) =>
			{
				if (!e.Handled && suggest.KeyPress(e.KeyChar, combo.Text, combo.SelectionStart, combo.SelectionLength))
					e.Handled = true;
			};
			this.editAutoSuggest = suggest;
		}

		/// <summary>A column whose combo editor shows check boxes with the checked items as its value: the cell's list has a check box for each item (checked where the cell's text names it) and stays open for the next check; closing it after a check writes the checked items' texts, joined by the list separator, to the cell.</summary>
		private bool EditCheckedItems(UltraGridCell cell, Rectangle bounds)
		{
			Infragistics.Win.UltraWinEditors.UltraComboEditor editor = (cell.Column.EditorComponent ?? cell.Column.EditorControl) as Infragistics.Win.UltraWinEditors.UltraComboEditor;
			if (editor == null || editor.Items.Count == 0 || editor.CheckedListSettings.CheckBoxStyle != CheckStyle.CheckBox || editor.CheckedListSettings.EditorValueSource != EditorWithComboValueSource.CheckedItems)
				return false;
			string separator = editor.CheckedListSettings.ListSeparatorResolved;
			string[] current = Convert.ToString(cell.Value).Split(new[] { separator.Trim().Length > 0 ? separator.Trim() : separator }, StringSplitOptions.None).Select(t => t.Trim()).ToArray();
			ContextMenuStrip menu = new ContextMenuStrip();
			bool changed = false;
			bool[] checks = editor.Items.Select(i => current.Contains(i.DisplayText)).ToArray();
			CheckedListDropDown.AddCheckItems(menu, this, new Point(bounds.Left, bounds.Bottom), editor.Items.Select(i => i.DisplayText).ToList(), i => checks[i] ? CheckState.Checked : CheckState.Unchecked, i =>
			{
				checks[i] = !checks[i];
				changed = true;
			}, editor.CheckedListSettings.CheckBoxAlignment, editor.CheckedListSettings.ItemCheckArea);
			menu.Closed += (s, e) =>
			{
				if (e.CloseReason == ToolStripDropDownCloseReason.ItemClicked)
					return;
				string text = string.Join(separator, menu.Items.OfType<ToolStripMenuItem>().Where(i => i.Checked).Select(i => i.Text));
				if (changed && text != Convert.ToString(cell.Value))
				{
					this.SetEditorValue(cell, text);
					this.RaiseCellChange(cell);
					this.CommitCellValue(cell, text);
				}
				this.Invalidate();
			};
			menu.Show(this, new Point(bounds.Left, bounds.Bottom));
			return true;
		}

		/// <summary>The character that started the edit goes through the auto-complete (the cell starts empty).</summary>
		private void TypeIntoAutoComplete(string typed)
		{
			ComboBox combo = this.editControl as ComboBox;
			if (this.editAutoSuggest == null && combo != null && combo.DropDownStyle == ComboBoxStyle.DropDown && typed != null)
			{
				combo.Text = typed;
				combo.Select(typed.Length, 0);
			}
			if (this.editAutoSuggest == null || combo == null)
				return;
			if (typed == null)
			{
				combo.SelectAll();
				return;
			}
			combo.Text = string.Empty;
			foreach (char c in typed)
				this.editAutoSuggest.KeyPress(c, combo.Text, combo.SelectionStart, combo.SelectionLength);
		}

		/// <summary>A click on the edited cell's suggestions, or into its drop-down's open list, takes the focus for a moment: the edit goes on (the pick gives the focus back).</summary>
		private bool PickingSuggestion
		{
			get { return (this.editAutoSuggest != null && this.editAutoSuggest.HasMouse) || (this.editControl is UltraDropDown.CellList && ((UltraDropDown.CellList)this.editControl).ListShown); }
		}

		/// <summary>While a list cell's suggestions show, Up, Down, Enter and Escape go to them (before the edit control's own keys).</summary>
		protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
		{
			if (this.editAutoSuggest != null && (keyData == Keys.Up || keyData == Keys.Down || keyData == Keys.Enter || keyData == Keys.Escape) && this.editAutoSuggest.KeyDown(keyData))
				return true;
			return base.ProcessCmdKey(ref msg, keyData);
		}

		/// <summary>The column's editor (one no control hosts) holds the value being edited, as CellChange handlers read it.</summary>
		private void SetEditorValue(UltraGridCell cell, object value)
		{
			EmbeddableEditorBase editor = cell.Column.Editor;
			if (editor != null && editor.HostControl == null)
				editor.Value = value;
		}

		private void RaiseCellChange(UltraGridCell cell)
		{
			if (this.CellChange != null && !IsFilterRow(cell.Row))
				this.CellChange(this, new CellEventArgs(cell));
		}

		private void OnEditControlKeyDown(object sender, KeyEventArgs e)
		{
			if (this.hostedEditor != null && this.hostedEditor.IsInputKey(e.KeyData))
				return;
			ComboBox combo = sender as ComboBox;
			if ((e.KeyCode == Keys.Up || e.KeyCode == Keys.Down) && combo != null && combo.DroppedDown)
				return;
			if (e.KeyCode == Keys.Escape)
				this.EndCellEdit(false);
			else if (e.KeyCode == Keys.Enter)
				this.EndCellEdit(true);
			else if (e.KeyCode == Keys.Tab || ((e.KeyCode == Keys.Up || e.KeyCode == Keys.Down) && combo == null))
			{
				this.EndCellEdit(true);
				if (e.KeyCode == Keys.Tab)
					this.TabToCell(e.Shift);
				else
					this.MoveActiveRow(e.KeyCode == Keys.Down ? 1 : -1);
			}
			else
				return;
			e.Handled = true;
			e.SuppressKeyPress = true;
		}

		/// <summary>Tab moves to the next (Shift+Tab the previous) cell and edits it where it can be edited; a check box or option set cell only becomes active (Space ticks it, a click picks an option, Tab goes on).</summary>
		internal void TabToCell(bool back)
		{
			// Past the last cell (the first one, going back) Tab leaves the grid for the form's next control.
			if (!this.PerformAction(back ? UltraGridAction.PrevCellByTab : UltraGridAction.NextCellByTab) && this.FindForm() != null)
				this.FindForm().SelectNextControl(this, !back, true, true, true);
			else if (this.activeCell != null && !(this.activeCell.EditorResolved is CheckEditor) && OptionSetOf(this.activeCell.Column) == null)
				this.BeginCellEdit(this.activeCell, null);
			this.Invalidate();
		}

		/// <summary>Ends edit mode: with commit the edited value goes to the cell (its text converted to the column's type; a text the type, or a validated drop-down's list, refuses raises Error and keeps the value), then AfterExitEditMode.</summary>
		internal void EndCellEdit(bool commit)
		{
			if (this.editControl == null || this.endingEdit)
				return;
			this.endingEdit = true;
			try
			{
				UltraGridCell cell = this.editCell;
				Control control = this.editControl;
				bool hadFocus = control.ContainsFocus;
				string text = control.Text;
				ComboBox combo = control as ComboBox;
				object newValue = null;
				bool converted = true;
				ValueListItem typedItem;
				bool hosted = this.EndEditorEdit(control, ref commit, ref newValue);
				if (hosted)
					converted = true;
				else if (commit && combo != null && combo.DropDownStyle == ComboBoxStyle.DropDownList)
				{
					converted = combo.SelectedItem != null;
					newValue = converted ? ((ValueListItem)combo.SelectedItem).DataValue : null;
				}
				else if (commit && IsFilterRow(cell.Row))
					newValue = control.Text;
				else if (commit && combo != null && (typedItem = combo.Items.OfType<ValueListItem>().FirstOrDefault(i => string.Equals(i.DisplayText, combo.Text, StringComparison.CurrentCultureIgnoreCase))) != null)
					newValue = typedItem.DataValue;
				else if (commit && combo != null && cell.Column.Style == ColumnStyle.DropDownValidate && combo.Text.Length > 0)
					converted = false; // a validated drop-down takes only its list's items
				else if (commit)
					converted = this.TryConvert(cell.Column, control.Text, out newValue);
				this.editControl = null;
				this.editCell = null;
				if (this.editAutoSuggest != null)
					this.editAutoSuggest.Remove();
				this.editAutoSuggest = null;
				cell.ExitEditMode();
				// A list cell left showing the text it had is unchanged (its value need not be an item's data value); so is a cell
				// left with the text its edit began with (that text need not convert back to its value, e.g. a byte[] field's).
				if (!hosted && ((combo != null && text == cell.Text) || (text == this.editStartText && !IsFilterRow(cell.Row))))
					commit = false;
				if (!hosted)
				{
					EditorWithText lent = cell.EditorResolved as EditorWithText;
					if (lent != null && lent.HostControl == null && lent.TextBox == control)
						lent.Lend(null);
					this.Controls.Remove(control);
					control.Dispose();
				}
				if (hadFocus)
					this.Focus();
				if (commit && converted)
					this.CommitCellValue(cell, newValue);
				else if (commit)
					this.OnDataError(new FormatException("'" + text + "' is not " + (cell.Column.Style == ColumnStyle.DropDownValidate ? "an item of the list" : "a valid " + cell.Column.DataType.Name) + " for " + (cell.Column.Header.Caption ?? cell.Column.Key) + "."));
				if (this.AfterExitEditMode != null)
					this.AfterExitEditMode(this, EventArgs.Empty);
				this.Invalidate();
			}
			finally
			{
				this.endingEdit = false;
			}
		}

		/// <summary>The typed text as the column's type: empty gives no value; a value list column takes the item showing the text.</summary>
		private bool TryConvert(UltraGridColumn column, string text, out object value)
		{
			value = null;
			Type type = System.Nullable.GetUnderlyingType(column.DataType) ?? column.DataType;
			if (column.ValueList != null)
			{
				int index = -1;
				object listValue = column.ValueList.GetValue(text, ref index);
				if (index >= 0)
				{
					value = listValue;
					return true;
				}
			}
			if (text.Length == 0)
			{
				// An emptied text cell of a data table's field holds DBNull unless the column asks for an empty string.
				value = type == typeof(string) && (column.Nullable == Nullable.EmptyString || column.Property == null || column.Property.ComponentType != typeof(System.Data.DataRowView)) ? (object)string.Empty : DBNull.Value;
				return true;
			}
			try
			{
				value = type == typeof(object) || type == typeof(string) ? text : type.IsEnum ? Enum.Parse(type, text, true) : Convert.ChangeType(text, type, System.Globalization.CultureInfo.CurrentCulture);
				return true;
			}
			catch (Exception exception)
			{
				if (exception is FormatException || exception is InvalidCastException || exception is OverflowException || exception is ArgumentException)
					return false;
				throw;
			}
		}

		/// <summary>Writes an edited value: a filter cell sets its column's filter; otherwise BeforeCellUpdate (which can cancel), a value typed in the add row first adds a row, the cell takes the value, InitializeRow is raised again and then AfterCellUpdate; the row is updated when another row becomes active or the grid loses focus.</summary>
		private void CommitCellValue(UltraGridCell cell, object newValue)
		{
			UltraGridRow row = cell.Row;
			if (IsFilterRow(row))
			{
				this.CommitFilterCell(cell, newValue as string);
				return;
			}
			object oldValue = cell.Value;
			// An empty cell left empty (no text typed) is unchanged.
			if (object.Equals(oldValue, newValue) || ((oldValue == null || oldValue is DBNull || "".Equals(oldValue)) && (newValue == null || newValue is DBNull || "".Equals(newValue))))
				return;
			if (!this.WithinValueLimits(cell.Column, newValue))
				return;
			BeforeCellUpdateEventArgs before = new BeforeCellUpdateEventArgs { Cell = cell, NewValue = newValue };
			if (this.BeforeCellUpdate != null)
				this.BeforeCellUpdate(this, before);
			if (before.Cancel)
				return;
			if (IsTemplateRow(row))
			{
				row = this.AddRowFromTemplate(row);
				if (row == null)
					return;
				cell = row.Cells[cell.Column];
				this.ActiveCell = cell;
			}
			try
			{
				if (!cell.Store(newValue))
					return;
			}
			catch (Exception exception)
			{
				// The cell raised Error (a data error) and no handler cancelled it: the grid shows its message.
				if (!(exception is ArgumentException || exception is FormatException || exception is InvalidCastException || exception is OverflowException || exception is System.Data.DataException))
					throw;
				this.ShowDataErrorMessage(exception);
				return;
			}
			row.HasPendingUpdate = true;
			// The row is initialized again with its new value (InitializeRow, unless the event manager has it off), before AfterCellUpdate.
			if (this.EventManager.IsEnabled(GridEventIds.InitializeRow))
				this.ReinitializeRow(row);
			this.OnAfterCellUpdate(new CellEventArgs(cell));
			this.Invalidate();
		}

		/// <summary>Adds a row to the template row's list with the values its cells hold (shown in the add row's place and committed when updated), raises InitializeRow for it, makes it active and starts the template row afresh.</summary>
		internal UltraGridRow AddRowFromTemplate(UltraGridRow templateRow)
		{
			RowsCollection rows = templateRow.ParentCollection;
			UltraGridRow row = rows.AddNewRow();
			if (row == null)
				return null;
			rows.AddRow = row;
			foreach (UltraGridColumn column in row.Band.Columns)
			{
				object value = templateRow.Cells[column].Value;
				if (value != null && !(value is DBNull) && column.Property != null && !column.Property.IsReadOnly)
				{
					try
					{
						column.Property.SetValue(row.ListObject, value);
					}
					catch (Exception exception)
					{
						if (!(exception is ArgumentException || exception is FormatException || exception is InvalidCastException || exception is System.Data.DataException))
							throw;
					}
				}
			}
			this.ListVersion++;
			if (this.InitializeRow != null)
				this.InitializeRow(this, new InitializeRowEventArgs(row, false));
			// The add row becomes the new row: its active cell goes over to the new row's cell without being deactivated.
			if (this.activeCell != null && this.activeCell.Row == templateRow)
				this.activeCell = row.Cells[this.activeCell.Column];
			rows.ResetTemplateAddRow();
			this.InitializeTemplateRow(rows);
			this.ActiveRow = row;
			return row;
		}

		/// <summary>The operator a filter row cell applies: the column's, the band's or the layout's default; where none is set, equals for date and Boolean columns, starts-with for others.</summary>
		private FilterComparisionOperator GetFilterRowOperator(UltraGridColumn column)
		{
			FilterOperatorDefaultValue value = column.FilterOperatorDefaultValue;
			if (value == FilterOperatorDefaultValue.Default)
				value = this.BandOverride(column.Band).FilterOperatorDefaultValue;
			if (value == FilterOperatorDefaultValue.Default)
				value = this.displayLayout.Override.FilterOperatorDefaultValue;
			if (value == FilterOperatorDefaultValue.Contains)
				return FilterComparisionOperator.Contains;
			if (value == FilterOperatorDefaultValue.Equals || (value == FilterOperatorDefaultValue.Default && (column.DataType == typeof(DateTime) || column.DataType == typeof(bool))))
				return FilterComparisionOperator.Equals;
			return FilterComparisionOperator.StartsWith;
		}

		/// <summary>Sets the column's filter (the band's, or that of the given rows where they are filtered apart) to one condition (none for a null operand; the operand itself where it is a FilterCondition, its conditions where a ColumnFilter; more, or-ed, for orOperands) after BeforeRowFilterChanged, which can cancel, then raises AfterRowFilterChanged; rows the filters leave out are hidden, or shown in the filter appearances (PaintFilteredCell).</summary>
		internal void ApplyColumnFilter(UltraGridColumn column, FilterComparisionOperator op, object operand, RowsCollection rows = null, IEnumerable<object> orOperands = null)
		{
			BeforeRowFilterChangedEventArgs before = new BeforeRowFilterChangedEventArgs();
			if (this.BeforeRowFilterChanged != null)
				this.BeforeRowFilterChanged(this, before);
			if (before.Cancel)
				return;
			ColumnFilter filter = (rows == null ? column.Band.ColumnFilters : this.ColumnFiltersOf(rows))[column];
			filter.PendingOperandText = null;
			filter.FilterConditions.Clear();
			ColumnFilter picked = operand as ColumnFilter;
			if (picked != null)
				filter.LogicalOperator = picked.LogicalOperator;
			foreach (FilterCondition condition in picked != null ? picked.FilterConditions.Cast<FilterCondition>() : operand is FilterCondition ? new[] { (FilterCondition)operand } : operand != null ? new[] { new FilterCondition(column, op, operand) } : new FilterCondition[0])
				filter.FilterConditions.Add(condition);
			// Further operands (values checked in a filter menu) are conditions any one of which passes a row.
			if (orOperands != null)
			{
				filter.LogicalOperator = FilterLogicalOperator.Or;
				foreach (object more in orOperands)
					filter.FilterConditions.Add(new FilterCondition(column, op, more));
			}
			if (this.ActiveRow != null && this.ActiveRow.HiddenResolved)
				this.ActiveRow = null;
			if (this.AfterRowFilterChanged != null)
				this.AfterRowFilterChanged(this, new AfterRowFilterChangedEventArgs { Column = column, NewColumnFilter = filter, Rows = rows ?? this.rows });
			this.Invalidate();
		}

		/// <summary>A header's filter button drops down "(All)", "(Custom)", "(Blanks)", "(NonBlanks)" and the column's distinct values in the band's rows (in the header's own rows where they are filtered apart, none where BeforeRowFilterDropDownPopulate's handler set Handled), as that handler leaves them; picking one filters on it.</summary>
		private void ShowFilterDropDown(UltraGridColumn column, Rectangle header)
		{
			int lineY;
			RowsCollection scope = this.GetLineAt(new Point(header.X + 1, header.Y + 1), out lineY) as RowsCollection;
			if (this.ShowFilterProviderMenu(column, header, scope))
				return;
			bool apart = scope != null && this.ColumnFiltersOf(scope) != column.Band.ColumnFilters;
			// The list (All), (Custom), (Blanks), (NonBlanks) goes to BeforeRowFilterDropDownPopulate, whose handler can change it; the values in order join it unless it set Handled.
			ValueList list = new ValueList();
			ValueListItem all = list.ValueListItems.Add(null, "(All)");
			ValueListItem custom = list.ValueListItems.Add(DBNull.Value, "(Custom)");
			ValueListItem blanks = list.ValueListItems.Add(DBNull.Value, "(Blanks)");
			ValueListItem nonBlanks = list.ValueListItems.Add(DBNull.Value, "(NonBlanks)");
			Dictionary<string, object> values = new Dictionary<string, object>(StringComparer.CurrentCultureIgnoreCase);
			foreach (UltraGridRow row in apart ? scope.Cast<UltraGridRow>() : this.RowsOfBand(this.rows, column.Band))
			{
				object value = row.Cells[column].Value;
				string text = row.Cells[column].Text;
				if (value != null && !(value is DBNull) && !values.ContainsKey(text))
					values.Add(text, value);
				// A menu lists the first thousand distinct values (a band of tens of thousands would take minutes to list).
				if (values.Count == 1000)
					break;
			}
			BeforeRowFilterDropDownPopulateEventArgs populate = new BeforeRowFilterDropDownPopulateEventArgs { Column = column, ValueList = list };
			if (this.BeforeRowFilterDropDownPopulate != null)
				this.BeforeRowFilterDropDownPopulate(this, populate);
			if (populate.Cancel)
				return;
			// A handler that set Handled filled the list itself: the column's values are left out. Else they follow the special items left, before the handler's own.
			if (!populate.Handled)
			{
				int at = list.ValueListItems.Cast<ValueListItem>().TakeWhile(i => i == all || i == custom || i == blanks || i == nonBlanks).Count();
				foreach (KeyValuePair<string, object> value in values.OrderBy(v => v.Value, Comparer<object>.Create(FilterCondition.Compare)))
					list.ValueListItems.Insert(at++, value.Value, value.Key);
			}
			// The items show in a list of at most twenty lines that scrolls; a click on one, or Enter, filters on it.
			// The list takes the keyboard, so the drop-down is disposed only when the next one opens (Mono's loop still reads it after it closes).
			if (this.filterDropDown != null)
				this.filterDropDown.Dispose();
			ContextMenuStrip menu = this.filterDropDown = new ContextMenuStrip();
			ListBox box = new ListBox { IntegralHeight = false, DisplayMember = "DisplayText", Font = this.Font };
			box.Items.AddRange(list.ValueListItems.Cast<object>().ToArray());
			box.Size = new Size(Math.Max(header.Width, 160), Math.Min(20, Math.Max(1, box.Items.Count)) * box.ItemHeight + 4);
			EventHandler pick = (s, e) =>
			{
				ValueListItem picked = box.SelectedItem as ValueListItem;
				if (picked == null)
					return;
				menu.Close();
				if (picked == custom)
					this.ShowCustomFilterDialog(column, scope);
				else
					this.ApplyColumnFilter(column, picked == nonBlanks ? FilterComparisionOperator.NotEquals : FilterComparisionOperator.Equals, picked == all ? null : picked.DataValue, scope);
			};
			box.Click += pick;
			box.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) pick(s, e); };
			menu.Items.Add(new ToolStripControlHost(box) { AutoSize = false, Size = box.Size, Margin = Padding.Empty, Padding = Padding.Empty });
			menu.Opened += (s, e) => box.Focus();
			menu.Show(this, new Point(header.Left, header.Bottom));
		}

		/// <summary>The filter drop-down last shown (its one item hosts the list).</summary>
		private ContextMenuStrip filterDropDown;

		private IEnumerable<UltraGridRow> RowsOfBand(RowsCollection rows, UltraGridBand band)
		{
			foreach (UltraGridRow row in rows)
			{
				if (row.Band == band && !row.IsGroupByRow)
					yield return row;
				else if (band.Depth > row.Band.Depth || row.IsGroupByRow)
					foreach (RowsCollection childRows in row.ChildRowsCollections)
						foreach (UltraGridRow child in this.RowsOfBand(childRows, band))
							yield return child;
			}
		}

		/// <summary>A header click that sorts (after BeforeSortChange, which can cancel): the column's direction toggles, starting in the initial sort direction (ascending by default); single sorting, or multi sorting without Shift or Ctrl, drops the other sorted columns (group-by columns stay); then AfterSortChange.</summary>
		private void SortByHeader(UltraGridColumn column, bool addToSort)
		{
			BeforeSortChangeEventArgs before = new BeforeSortChangeEventArgs();
			if (this.BeforeSortChange != null)
				this.BeforeSortChange(this, before);
			if (before.Cancel)
				return;
			this.EndCellEdit(true);
			SortedColumnsCollection sorted = column.Band.SortedColumns;
			HeaderClickAction action = this.GetHeaderClickAction(column.Band);
			bool multi = (action == HeaderClickAction.SortMulti || action == HeaderClickAction.ExternalSortMulti) && addToSort;
			if (!multi)
				foreach (UltraGridColumn other in sorted.ToList())
					if (other != column && !other.IsGroupByColumn)
						sorted.Remove(other);
			if (sorted.Contains(column))
			{
				column.SortIndicator = column.SortIndicator == SortIndicator.Ascending ? SortIndicator.Descending : SortIndicator.Ascending;
				sorted.RefreshSort(false);
			}
			else
			{
				SortDirection initial = this.BandOverride(column.Band).InitialSortDirection != SortDirection.Default ? this.BandOverride(column.Band).InitialSortDirection : this.displayLayout.Override.InitialSortDirection;
				sorted.Add(column, initial == SortDirection.Descending);
			}
			if (this.AfterSortChange != null)
				this.AfterSortChange(this, new BandEventArgs { Band = column.Band });
			this.Invalidate();
		}

		/// <summary>The data and template add rows in the order the grid shows them (child rows under their expanded parents).</summary>
		private List<UltraGridRow> ShownDataRows()
		{
			return this.ShownLineRows(this.GetLines()).Where(r => r.ListObject != null || IsTemplateRow(r)).ToList();
		}

		/// <summary>Makes the shown data row that many rows below (or above) the active row active; the active cell follows in its column.</summary>
		private void MoveActiveRow(int step)
		{
			// A row just added from the add row takes its place among the rows first (as leaving it does), and the add row shows again.
			UltraGridRow added = this.ActiveRow;
			if (added != null && added.ParentCollection != null && added.ParentCollection.AddRow == added)
			{
				added.HasPendingUpdate = false;
				added.Update();
			}
			List<UltraGridRow> shown = this.ShownDataRows();
			if (shown.Count == 0)
				return;
			int index = this.ActiveRow == null ? -1 : shown.IndexOf(this.ActiveRow);
			int target = index < 0 ? 0 : Math.Max(0, Math.Min(shown.Count - 1, index + step));
			UltraGridRow row = shown[target];
			if (this.activeCell != null && this.activeCell.Row != row)
			{
				UltraGridColumn column = row.Band == this.activeCell.Row.Band ? this.activeCell.Column : row.Band.Columns.Cast<UltraGridColumn>().FirstOrDefault(c => !c.Hidden);
				if (column != null)
					this.ActiveCell = row.Cells[column];
			}
			this.ActiveRow = row;
			// A key's Ctrl (Ctrl+Home, Ctrl+End) moves, and doesn't add to the selection as a Ctrl+click does.
			this.SelectRowOnClick(row, Control.ModifierKeys & ~Keys.Control);
			this.ScrollRowIntoView(row);
		}

		/// <summary>The cell a Shift+click range starts from: the cell of the last click without Shift.</summary>
		private UltraGridCell cellRangeAnchor;

		/// <summary>A click without Shift on a column whose cells a drag selects starts a new range there; true where a range of several cells was selected (the click clears it).</summary>
		private bool RangeSelected(UltraGridCell cell)
		{
			if (!this.SelectsCellsByDrag(cell.Column))
				return false;
			this.cellRangeAnchor = this.cellDragAnchor = cell;
			return this.selected.Cells.Count > 1;
		}

		/// <summary>Shift+click: selects the block of cells between the anchor and the clicked cell (rows in their shown order, columns in their shown order).</summary>
		private void SelectCellRange(UltraGridCell anchor, UltraGridCell cell)
		{
			List<UltraGridRow> rows = this.GetShownRowBounds().Select(r => r.Key).Where(r => r.Band == cell.Band).ToList();
			List<UltraGridColumn> columns = UltraGridCardArea.ShownColumns(cell.Band);
			int r1 = rows.IndexOf(anchor.Row), r2 = rows.IndexOf(cell.Row), c1 = columns.IndexOf(anchor.Column), c2 = columns.IndexOf(cell.Column);
			if (r1 < 0 || r2 < 0 || c1 < 0 || c2 < 0)
				return;
			this.selected.Cells.Reset();
			this.selected.Rows.Reset();
			for (int r = Math.Min(r1, r2); r <= Math.Max(r1, r2); r++)
				for (int c = Math.Min(c1, c2); c <= Math.Max(c1, c2); c++)
					this.selected.Cells.Add(rows[r].Cells[columns[c]]);
		}

		/// <summary>Scrolls the shown grid so the row's line is in view (not while the grid is laid out yet or hidden).</summary>
		internal void ScrollRowIntoView(UltraGridRow row)
		{
			if (!this.IsHandleCreated || !this.Visible || this.ClientSize.Height < 2 * this.LineHeight)
				return;
			List<object> lines = this.GetLines();
			int index = lines.IndexOf(row);
			if (index < 0)
			{
				this.ScrollCardIntoView(row);
				return;
			}
			if (index < this.fixedLineCount || index >= this.fixedBottomStart)
				return;
			// A row of several lines is scrolled into view whole (unless BeforeRowRegionScroll cancels).
			int end = index + HeaderLineCount(lines, index) - 1, offset = this.scrollOffset;
			if (this.LineTop(index) < this.FixedTopHeight)
				offset = this.lineTops[index] - this.FixedTopHeight;
			else if (this.LineTop(end) + this.lineHeights[end] > this.RowsAreaHeight - this.FixedBottomHeight)
				offset = this.lineTops[end] + this.lineHeights[end] - this.RowsAreaHeight + this.FixedBottomHeight;
			bool scrolls = offset != this.scrollOffset && this.OnBeforeRowRegionScroll();
			if (scrolls)
				this.scrollOffset = offset;
			this.Redraw();
			if (scrolls)
				this.OnAfterRowRegionScroll();
		}

		protected override bool IsInputKey(Keys keyData)
		{
			Keys key = keyData & Keys.KeyCode;
			// Tab from the active cell, edited or not, goes on to the next cell.
			return key == Keys.Up || key == Keys.Down || key == Keys.Left || key == Keys.Right || (key == Keys.Tab && this.activeCell != null) || base.IsInputKey(keyData);
		}

		/// <summary>Keys: F2 edits the active header where the user may edit it (UltraGrid.HeaderEditing.cs), else the active cell; Tab and Shift+Tab move to the next and previous cell (TabToCell), up and down move the active row, left and right the active cell, the paging keys (UltraGrid.PagingKeys.cs) both; Delete deletes rows.</summary>
		protected override void OnKeyDown(KeyEventArgs e)
		{
			base.OnKeyDown(e);
			if (e.Handled || this.editControl != null)
				return;
			if (this.OnEditableHeaderKey(e.KeyCode))
				return;
			if (e.KeyCode == Keys.F2)
				this.BeginCellEdit(this.activeCell, null);
			else if (e.KeyCode == Keys.Tab && this.activeCell != null)
				this.TabToCell(e.Shift);
			else if (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down)
				this.MoveActiveRow(e.KeyCode == Keys.Down ? 1 : -1);
			else if ((e.KeyCode == Keys.Left || e.KeyCode == Keys.Right) && this.activeCell != null)
				this.PerformAction(e.KeyCode == Keys.Right ? UltraGridAction.NextCell : UltraGridAction.PrevCell);
			else if (e.Control && this.activeCell != null && this.MultiCellKey(e.KeyCode).HasValue)
				this.PerformAction(this.MultiCellKey(e.KeyCode).Value);
			else if (e.KeyCode == Keys.Delete && this.ActiveRow != null)
				this.DeleteSelectedRows();
			else if (!this.OnPagingKey(e.KeyCode, e.Control))
				return;
			e.Handled = true;
			this.Invalidate();
		}

		/// <summary>Delete: asks the user, then deletes the selected rows (else the active row) whose band doesn't forbid it (AllowDelete) from the bound list.</summary>
		private void DeleteSelectedRows()
		{
			List<UltraGridRow> rows = this.selected.Rows.Count > 0 ? this.selected.Rows.Cast<UltraGridRow>().ToList() : new List<UltraGridRow> { this.ActiveRow };
			rows.RemoveAll(r => r.ListObject == null || (r.Band.Override.AllowDelete != DefaultableBoolean.Default ? r.Band.Override.AllowDelete : this.displayLayout.Override.AllowDelete) == DefaultableBoolean.False);
			if (rows.Count == 0 || MessageBox.Show(this.FindForm(), string.Format("Delete the {0} selected row(s)?", rows.Count), "Delete Rows", MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.Yes)
				return;
			this.selected.Rows.Reset();
			foreach (UltraGridRow row in rows)
				row.Delete(false);
		}

		/// <summary>Ctrl+C, X, V, Z and Y: the multi-cell operation the key stands for, where the layout's AllowMultiCellOperations allows it.</summary>
		private UltraGridAction? MultiCellKey(Keys key)
		{
			AllowMultiCellOperation allowed = this.displayLayout.Override.AllowMultiCellOperations;
			switch (key)
			{
				case Keys.C: return (allowed & AllowMultiCellOperation.Copy) != 0 ? UltraGridAction.Copy : (UltraGridAction?)null;
				case Keys.X: return (allowed & AllowMultiCellOperation.Cut) != 0 ? UltraGridAction.Cut : (UltraGridAction?)null;
				case Keys.V: return (allowed & AllowMultiCellOperation.Paste) != 0 ? UltraGridAction.Paste : (UltraGridAction?)null;
				case Keys.Z: return (allowed & AllowMultiCellOperation.Undo) != 0 ? UltraGridAction.Undo : (UltraGridAction?)null;
				case Keys.Y: return (allowed & AllowMultiCellOperation.Redo) != 0 ? UltraGridAction.Redo : (UltraGridAction?)null;
			}
			return null;
		}

		/// <summary>Typing a character on the active cell puts it in edit mode with that character (not where a click selects rows).</summary>
		protected override void OnKeyPress(KeyPressEventArgs e)
		{
			base.OnKeyPress(e);
			if (e.Handled || this.editControl != null || this.activeCell == null || char.IsControl(e.KeyChar) || this.GetCellClickAction(this.activeCell.Column) == CellClickAction.RowSelect)
				return;
			e.Handled = this.BeginCellEdit(this.activeCell, e.KeyChar.ToString());
		}

		/// <summary>A mouse press focuses the grid before OnMouseDown runs: OnGotFocus leaves the row to the press.</summary>
		protected override void WndProc(ref Message m)
		{
			bool press = (m.Msg == 0x201 || m.Msg == 0x204) && !this.mouseActivating;
			if (press)
				this.mouseActivating = true;
			base.WndProc(ref m);
			if (press)
				this.mouseActivating = false;
		}

		/// <summary>The grid gets focus with an active row: the first shown row when none is active (not when a click picks the row).</summary>
		protected override void OnGotFocus(EventArgs e)
		{
			base.OnGotFocus(e);
			if (this.mouseActivating || this.editControl != null || this.ActiveRow != null)
				return;
			UltraGridRow first = this.ShownLineRows(this.GetLines()).FirstOrDefault(r => r.ListObject != null);
			if (first != null)
				this.ActiveRow = first;
		}

		/// <summary>Leaving the grid updates the active row's changes.</summary>
		protected override void OnLeave(EventArgs e)
		{
			if (this.PickingSuggestion)
			{
				base.OnLeave(e);
				return;
			}
			this.EndCellEdit(true);
			base.OnLeave(e);
			UltraGridRow row = this.ActiveRow;
			if (row != null && row.HasPendingUpdate)
			{
				row.HasPendingUpdate = false;
				row.Update();
			}
		}
		public LayoutsCollection Layouts { get; } = new LayoutsCollection();
	}
}
