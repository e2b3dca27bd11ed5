// Stand-in for the vendor control library (not its code): a data grid: binds to a list (columns from its fields, one row per item, child bands from list fields) and raises its layout, row, selection, activation and error events; drawn plainly as text lines of its rows, a click activates and selects (cells, or columns by their headers).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGrid : UltraGridBase, ISupportInitialize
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

		/// <summary>A double click on a cell raises DoubleClickCell and DoubleClickRow (cell area); on a row of a band that has a row edit template it shows the template for the row.</summary>
		protected override void OnMouseDoubleClick(MouseEventArgs e)
		{
			base.OnMouseDoubleClick(e);
			UltraGridCell cell = e.Button == MouseButtons.Left ? this.GetCellFromPoint(e.Location) : null;
			if (cell != null && this.DoubleClickCell != null)
				this.DoubleClickCell(this, new DoubleClickCellEventArgs { Cell = cell });
			if (cell != null && this.DoubleClickRow != null)
				this.DoubleClickRow(this, new DoubleClickRowEventArgs { Row = cell.Row, RowArea = RowArea.CellArea });
			if (cell != null && cell.Row.Band.RowEditTemplate != null)
				cell.Row.ShowEditTemplate();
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

		/// <summary>The calculation manager that evaluates the grid's column formulas (on its ReCalc).</summary>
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

		/// <summary>Where the band or the layout allows row summaries, a column header shows a summary button at its right end.</summary>
		private bool AllowsRowSummaries(UltraGridBand band)
		{
			return band.Override.AllowRowSummaries == AllowRowSummaries.True
				|| (band.Override.AllowRowSummaries == AllowRowSummaries.Default && this.displayLayout.Override.AllowRowSummaries == AllowRowSummaries.True);
		}

		/// <summary>A left press on a column header: on its summary button raises BeforeSummaryDialog; else selects the column where the layout selects single columns (raising BeforeSelectChange, whose cancel keeps the selection, then AfterSelectChange).</summary>
		private void OnHeaderMouseDown(Point point)
		{
			foreach (KeyValuePair<HeaderBase, Rectangle> bounds in this.GetHeaderBounds())
			{
				ColumnHeader header = bounds.Key as ColumnHeader;
				if (header == null || !bounds.Value.Contains(point))
					continue;
				if (this.AllowsRowSummaries(header.Band) && point.X >= bounds.Value.Right - this.LineHeight)
				{
					BeforeSummaryDialogEventArgs e = new BeforeSummaryDialogEventArgs(header.Column);
					if (this.BeforeSummaryDialog != null)
						this.BeforeSummaryDialog(this, e);
				}
				else if (this.displayLayout.Override.SelectTypeCol == SelectType.Single && !(this.selected.Columns.Count == 1 && this.selected.Columns[0] == header)
					&& !this.OnBeforeSelectChange(new BeforeSelectChangeEventArgs(typeof(ColumnHeader))))
				{
					this.selected.Cells.Reset();
					this.selected.Columns.Reset();
					this.selected.Columns.Add(header);
				}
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
		/// Returns whether the active cell moved; the stand-in performs no other action.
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
				CancelEventArgs enter = new CancelEventArgs();
				if (this.activeCell != null && this.BeforeEnterEditMode != null)
					this.BeforeEnterEditMode(this, enter);
				bool entered = this.activeCell != null && !enter.Cancel;
				// A cell that takes edits goes into edit mode, and AfterEnterEditMode follows.
				if (entered && !this.activeCell.IsInEditMode && this.activeCell.EnterEditMode() && this.AfterEnterEditMode != null)
					this.AfterEnterEditMode(this, EventArgs.Empty);
				return entered;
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
			UltraGridCell target = null;
			UltraGridCell cell = this.activeCell;
			if (action == UltraGridAction.FirstCellInGrid && this.rows.Count > 0)
				target = this.rows[0].Cells[0];
			else if (action == UltraGridAction.LastCellInGrid && this.rows.Count > 0)
				target = this.rows[this.rows.Count - 1].Cells[this.rows[this.rows.Count - 1].Band.Columns.Count - 1];
			else if (cell != null)
			{
				int column = cell.Row.Band.Columns.IndexOf(cell.Column);
				int lastColumn = cell.Row.Band.Columns.Count - 1;
				UltraGridRow next = cell.Row.GetSibling(SiblingRow.Next);
				UltraGridRow previous = cell.Row.GetSibling(SiblingRow.Previous);
				if (action == UltraGridAction.NextCell || action == UltraGridAction.NextCellByTab)
					target = column < lastColumn ? cell.Row.Cells[column + 1] : next == null ? null : next.Cells[0];
				else if (action == UltraGridAction.PrevCell || action == UltraGridAction.PrevCellByTab)
					target = column > 0 ? cell.Row.Cells[column - 1] : previous == null ? null : previous.Cells[lastColumn];
				else if (action == UltraGridAction.AboveCell)
					target = previous == null ? null : previous.Cells[cell.Column];
				else if (action == UltraGridAction.BelowCell)
					target = next == null ? null : next.Cells[cell.Column];
			}
			if (target == null)
				return false;
			this.ActiveCell = target;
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
		public IUIElementDrawFilter DrawFilter { get; set; }
		/// <summary>Asked before and after the grid's header elements get their children (a caption text element).</summary>
		public IUIElementCreationFilter CreationFilter { get; set; }
		public AlphaBlendMode AlphaBlendMode { get; set; }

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
				this.activeRow = value;
				if (value == null)
					return;
				if (this.currencyManager != null && value.ParentCollection == this.rows && this.currencyManager.Position != value.Index)
					this.currencyManager.Position = value.Index;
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
			if (position >= 0 && position < this.rows.Count)
				this.ActiveRow = this.rows[position];
		}

		/// <summary>Follows the binding context's position of the data source (when the grid has a binding context).</summary>
		private void BindCurrencyManager()
		{
			if (this.currencyManager != null)
				this.currencyManager.PositionChanged -= this.OnCurrencyManagerPositionChanged;
			this.currencyManager = this.dataSource != null && this.BindingContext != null ? this.BindingContext[this.dataSource, this.BoundMember] as CurrencyManager : null;
			if (this.currencyManager != null)
				this.currencyManager.PositionChanged += this.OnCurrencyManagerPositionChanged;
		}

		/// <summary>Where the layout offers an add row, raises InitializeTemplateAddRow for a row of no list object (its cells keep what is set).</summary>
		private void InitializeTemplateRow()
		{
			AllowAddNew allowAddNew = this.displayLayout.Bands[0].Override.AllowAddNew != AllowAddNew.No ? this.displayLayout.Bands[0].Override.AllowAddNew : this.displayLayout.Override.AllowAddNew;
			if (this.list == null || allowAddNew == AllowAddNew.No || this.InitializeTemplateAddRow == null)
				return;
			UltraGridRow templateRow = new UltraGridRow(this, null) { ParentCollection = this.rows };
			foreach (UltraGridColumn column in this.displayLayout.Bands[0].Columns)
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

		/// <summary>Raises InitializeRow for each row, each parent before its child rows.</summary>
		private void InitializeRows(RowsCollection rows)
		{
			foreach (UltraGridRow row in rows)
			{
				if (this.InitializeRow != null)
					this.InitializeRow(this, new InitializeRowEventArgs(row, false));
				foreach (RowsCollection childRows in row.ChildRowsCollections)
					this.InitializeRows(childRows);
			}
		}

		private readonly System.Collections.Generic.Dictionary<string, UltraGridRowEditTemplate> childBandTemplates = new System.Collections.Generic.Dictionary<string, UltraGridRowEditTemplate>();

		/// <summary>Adds a column for each field of the band's list items; a field holding a list becomes a child band.</summary>
		private void AddColumns(UltraGridBand band, PropertyDescriptor[] listAccessors)
		{
			foreach (PropertyDescriptor property in ListBindingHelper.GetListItemProperties(this.list, listAccessors))
			{
				if (typeof(IList).IsAssignableFrom(property.PropertyType) && !property.PropertyType.IsArray)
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
				else if (band.Columns.Exists(property.Name) && band.Columns[property.Name].IsDesignerColumn)
					band.Columns[property.Name].Property = property;
				else
					band.Columns.Add(new UltraGridColumn(band, property.Name, property));
			}
		}

		/// <summary>A reset of the bound list rebuilds the rows (the selection is dropped) and raises InitializeRow for them.</summary>
		private void OnListChanged(object sender, ListChangedEventArgs e)
		{
			if (e.ListChangedType != ListChangedType.Reset)
				return;
			this.rows.Reset();
			this.selected.Cells.Reset();
			this.activeRow = null;
			this.InitializeRows(this.rows);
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
				this.activeCell = value;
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
			if (view != null)
				view.Delete();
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

		private void Bind()
		{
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
			this.activeCell = null;
			this.activeRow = null;
			this.selected.Cells.Reset();
			if (this.list != null)
			{
				ITypedList typedList = this.list as ITypedList;
				string listName = typedList != null ? typedList.GetListName(null) : ListBindingHelper.GetListName(this.list, null);
				// A list with no name leaves the band the key it has (the designer's band key).
				if (!string.IsNullOrEmpty(listName) || band.Key == null)
					band.Key = listName;
				this.AddColumns(band, null);
				if (this.list is IBindingList)
					((IBindingList)this.list).ListChanged += this.OnListChanged;
			}
			if (this.InitializeLayout != null)
				this.InitializeLayout(this, new InitializeLayoutEventArgs(this.displayLayout));
			this.InitializeRows(this.rows);
			this.InitializeTemplateRow();
			this.BindCurrencyManager();
			this.SyncUIElement();
			this.Invalidate();
		}

		/// <summary>Set by the grid when an editor took the last key press; cleared when a header edit ends.</summary>
		internal bool editorWantedLastKeyDown;

		public event AfterHeaderExitEditModeEventHandler AfterHeaderExitEditMode;

		private System.Windows.Forms.TextBox headerEditBox;

		/// <summary>The schema last enforced (the stand-in keeps it; it validates no cell values against it).</summary>
		private System.Xml.Schema.XmlSchema xsdConstraints;

		public void EnforceXsdConstraints(System.IO.Stream schemaStream)
		{
			this.xsdConstraints = System.Xml.Schema.XmlSchema.Read(schemaStream, null);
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
			this.DisplayLayout.ActiveHeader = header;
			System.Windows.Forms.TextBox box = new System.Windows.Forms.TextBox();
			box.Text = header.Caption;
			box.Bounds = new System.Drawing.Rectangle(0, 0, 200, 20);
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

		// Plain drawing: one text line of fixed height per shown row (an expanded row's child rows
		// follow it, indented by band), its shown cells side by side sharing the width; a line of
		// column captions above the rows of a band that shows column headers. The mouse wheel
		// scrolls.
		internal const int BandIndent = 16;
		private int scrollOffset;

		internal int LineHeight
		{
			get { return this.Font.Height + 6; }
		}

		/// <summary>The lines shown, top to bottom: a RowsCollection stands for the caption line of its band, an UltraGridRow for a row.</summary>
		private List<object> GetLines()
		{
			List<object> lines = new List<object>();
			AddLines(this.rows, lines);
			this.scrollOffset = Math.Max(0, Math.Min(this.scrollOffset, lines.Count * this.LineHeight - this.ClientSize.Height));
			return lines;
		}

		private static void AddLines(RowsCollection rows, List<object> lines)
		{
			if (rows.Count == 0 || rows.Band.HiddenResolved)
				return;
			if (rows.Band.ColHeadersVisible)
				lines.Add(rows);
			foreach (UltraGridRow row in rows)
			{
				if (row.Hidden)
					continue;
				lines.Add(row);
				if (row.Expanded)
					foreach (RowsCollection childRows in row.ChildRowsCollections)
						AddLines(childRows, lines);
			}
		}

		/// <summary>The bounds of the band's shown columns (ordered by visible position) on the line at y: a button column is two lines wide, the others share the rest.</summary>
		private List<KeyValuePair<UltraGridColumn, Rectangle>> GetCellBounds(UltraGridBand band, int y)
		{
			List<UltraGridColumn> columns = band.Columns.Where(c => !c.Hidden).OrderBy(c => c.Header.VisiblePosition).ToList();
			int indent = band.Depth * BandIndent;
			int buttonWidth = 2 * this.LineHeight;
			int buttonColumns = columns.Count(c => c.Style == ColumnStyle.Button);
			int textColumns = columns.Count - buttonColumns;
			int width = textColumns == 0 ? 0 : Math.Max(0, this.ClientSize.Width - indent - buttonColumns * buttonWidth) / textColumns;
			List<KeyValuePair<UltraGridColumn, Rectangle>> bounds = new List<KeyValuePair<UltraGridColumn, Rectangle>>();
			int x = indent;
			foreach (UltraGridColumn column in columns)
			{
				int columnWidth = column.Style == ColumnStyle.Button ? buttonWidth : width;
				bounds.Add(new KeyValuePair<UltraGridColumn, Rectangle>(column, new Rectangle(x, y, columnWidth, this.LineHeight)));
				x += columnWidth;
			}
			return bounds;
		}

		/// <summary>The band's cell select type, else the layout's.</summary>
		private SelectType GetSelectTypeCell(UltraGridBand band)
		{
			return band.Override.SelectTypeCell != SelectType.None ? band.Override.SelectTypeCell : this.displayLayout.Override.SelectTypeCell;
		}

		/// <summary>The rows in view with their bounds and the bounds of their shown cells (the row and cell elements of the grid's element).</summary>
		internal List<KeyValuePair<UltraGridRow, List<KeyValuePair<UltraGridColumn, Rectangle>>>> GetShownRowBounds()
		{
			List<KeyValuePair<UltraGridRow, List<KeyValuePair<UltraGridColumn, Rectangle>>>> shown = new List<KeyValuePair<UltraGridRow, List<KeyValuePair<UltraGridColumn, Rectangle>>>>();
			List<object> lines = this.GetLines();
			for (int i = 0; i < lines.Count; i++)
			{
				int y = i * this.LineHeight - this.scrollOffset;
				UltraGridRow row = lines[i] as UltraGridRow;
				if (row == null || y + this.LineHeight < 0 || y > this.ClientSize.Height)
					continue;
				shown.Add(new KeyValuePair<UltraGridRow, List<KeyValuePair<UltraGridColumn, Rectangle>>>(row, this.GetCellBounds(row.Band, y)));
			}
			return shown;
		}

		/// <summary>The bounds of the shown row (its line across the grid), or null when it is not shown.</summary>
		internal Rectangle? GetRowRect(UltraGridRow row)
		{
			int index = this.GetLines().IndexOf(row);
			if (index < 0)
				return null;
			return new Rectangle(row.Band.Depth * BandIndent, index * this.LineHeight - this.scrollOffset, this.ClientSize.Width - row.Band.Depth * BandIndent, this.LineHeight);
		}

		/// <summary>The bounds of the shown cell, or null when its row is not shown.</summary>
		internal Rectangle? GetCellRect(UltraGridCell cell)
		{
			List<object> lines = this.GetLines();
			int index = lines.IndexOf(cell.Row);
			if (index < 0)
				return null;
			foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetCellBounds(cell.Row.Band, index * this.LineHeight - this.scrollOffset))
				if (bounds.Key == cell.Column)
					return bounds.Value;
			return null;
		}

		/// <summary>The shown cell at the point, or null.</summary>
		private UltraGridCell GetCellFromPoint(Point point)
		{
			List<object> lines = this.GetLines();
			int index = point.Y + this.scrollOffset < 0 ? -1 : (point.Y + this.scrollOffset) / this.LineHeight;
			UltraGridRow row = index >= 0 && index < lines.Count ? lines[index] as UltraGridRow : null;
			if (row == null)
				return null;
			foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetCellBounds(row.Band, index * this.LineHeight - this.scrollOffset))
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
				if (captionRows == null)
					continue;
				foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetCellBounds(captionRows.Band, i * this.LineHeight - this.scrollOffset))
					headers.Add(new KeyValuePair<HeaderBase, Rectangle>(bounds.Key.Header, bounds.Value));
			}
			return headers;
		}

		/// <summary>The grid's element covers the client area; its header elements are laid out again on next use.</summary>
		private void SyncUIElement()
		{
			UIElement element = this.displayLayout.UIElement;
			element.Rect = this.ClientRectangle;
			element.DirtyChildElements(false);
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			this.SyncUIElement();
			base.OnPaint(e);
			List<object> lines = this.GetLines();
			TextFormatFlags flags = TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix;
			for (int i = 0; i < lines.Count; i++)
			{
				int y = i * this.LineHeight - this.scrollOffset;
				if (y + this.LineHeight < 0 || y > this.ClientSize.Height)
					continue;
				RowsCollection captionRows = lines[i] as RowsCollection;
				UltraGridRow row = lines[i] as UltraGridRow;
				UltraGridBand band = captionRows != null ? captionRows.Band : row.Band;
				bool rowActive = row != null && row == this.ActiveRow && this.GetSelectTypeCell(band) == SelectType.None;
				foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetCellBounds(band, y))
				{
					Rectangle cellBounds = bounds.Value;
					Rectangle textBounds = Rectangle.Inflate(cellBounds, -3, 0);
					if (captionRows != null)
					{
						bool headerSelected = this.selected.Columns.Contains(bounds.Key.Header);
						e.Graphics.FillRectangle(headerSelected ? SystemBrushes.Highlight : SystemBrushes.Control, cellBounds);
						e.Graphics.DrawRectangle(SystemPens.ControlDark, cellBounds.X, cellBounds.Y, cellBounds.Width - 1, cellBounds.Height - 1);
						TextRenderer.DrawText(e.Graphics, bounds.Key.Header.Caption, this.Font, textBounds, headerSelected ? SystemColors.HighlightText : SystemColors.ControlText, flags);
						if (this.AllowsRowSummaries(band))
							TextRenderer.DrawText(e.Graphics, "\u03A3", this.Font, new Rectangle(cellBounds.Right - this.LineHeight, cellBounds.Y, this.LineHeight, cellBounds.Height), SystemColors.ControlText, flags | TextFormatFlags.HorizontalCenter);
						continue;
					}
					UltraGridCell cell = row.Cells[bounds.Key];
					if (cell.Hidden)
						continue;
					bool highlighted = rowActive || this.selected.Cells.Contains(cell);
					if (highlighted)
						e.Graphics.FillRectangle(SystemBrushes.Highlight, cellBounds);
					if (bounds.Key.Style == ColumnStyle.Button)
					{
						Rectangle button = Rectangle.Inflate(cellBounds, -2, -2);
						ControlPaint.DrawButton(e.Graphics, button, ButtonState.Normal);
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
					TextRenderer.DrawText(e.Graphics, cell.Text, this.Font, textBounds, highlighted ? SystemColors.HighlightText : this.ForeColor, flags);
				}
				if (row != null)
					e.Graphics.DrawLine(SystemPens.ControlLight, band.Depth * BandIndent, y + this.LineHeight - 1, this.ClientSize.Width, y + this.LineHeight - 1);
			}
			this.DrawDataAreaFilter(e.Graphics);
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
			this.Focus();
			// A left press on a button element (e.g. a check box a creation filter put in a header) is its click.
			ButtonUIElementBase button = e.Button == MouseButtons.Left ? this.displayLayout.UIElement.ElementFromPoint(e.Location) as ButtonUIElementBase : null;
			if (button != null)
			{
				button.OnClick();
				this.Invalidate();
				return;
			}
			UltraGridCell cell = e.Button == MouseButtons.Left ? this.GetCellFromPoint(e.Location) : null;
			if (cell != null)
			{
				this.ActiveRow = cell.Row;
				this.ActiveCell = cell;
				BeforeSelectChangeEventArgs before = new BeforeSelectChangeEventArgs(typeof(UltraGridCell));
				if (this.GetSelectTypeCell(cell.Band) == SelectType.Single && !(this.selected.Cells.Count == 1 && this.selected.Cells[0] == cell)
					&& !this.OnBeforeSelectChange(before))
				{
					this.selected.Cells.Reset();
					this.selected.Columns.Reset();
					this.selected.Cells.Add(cell);
				}
				if (this.displayLayout.Override.CellClickAction == CellClickAction.RowSelect && this.displayLayout.Override.SelectTypeRow == SelectType.Single
					&& !(this.selected.Rows.Count == 1 && this.selected.Rows[0] == cell.Row) && !this.OnBeforeSelectChange(new BeforeSelectChangeEventArgs(typeof(UltraGridRow))))
				{
					this.selected.Rows.Reset();
					this.selected.Rows.Add(cell.Row);
				}
				if (cell.Column.Style == ColumnStyle.Button && this.ClickCellButton != null)
					this.ClickCellButton(this, new CellEventArgs(cell));
				if (this.ClickCell != null)
					this.ClickCell(this, new ClickCellEventArgs(cell));
				this.Invalidate();
			}
			else if (e.Button == MouseButtons.Left)
				this.OnHeaderMouseDown(e.Location);
			base.OnMouseDown(e);
		}

		protected override void OnMouseWheel(MouseEventArgs e)
		{
			base.OnMouseWheel(e);
			this.scrollOffset -= Math.Sign(e.Delta) * 3 * this.LineHeight;
			this.GetLines();
			this.Invalidate();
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
		/// <summary>Puts the layout's grid-wide settings back to their defaults (the stand-in resets the layout's Override).</summary>
		public void ResetDisplayLayout()
		{
			this.displayLayout.Override.Reset();
		}
		public LayoutsCollection Layouts { get; } = new LayoutsCollection();
	}
}
