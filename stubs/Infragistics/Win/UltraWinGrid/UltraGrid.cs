// Stand-in for the vendor control library (not its code): a data grid: binds to a list (columns from its fields, one row per item, child bands from list fields) and raises its layout, row, selection, activation and error events.
using System;
using System.Collections;
using System.ComponentModel;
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
		public event CellEventHandler ClickCellButton;

		private readonly Selected selected;
		private UltraGridRow activeRow;
		private string dataMember = string.Empty;

		public DefaultableBoolean UseFlatMode { get; set; }
		public DefaultableBoolean UseOsThemes { get; set; }
		public IUIElementDrawFilter DrawFilter { get; set; }

		public Selected Selected
		{
			get { return this.selected; }
		}

		/// <summary>The row set active, else the row of the active cell.</summary>
		public UltraGridRow ActiveRow
		{
			get { return this.activeRow ?? (this.activeCell == null ? null : this.activeCell.Row); }
			set { this.activeRow = value; }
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

		internal void OnAfterSelectChange(AfterSelectChangeEventArgs e)
		{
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
					this.displayLayout.Bands.Add(childBand);
					PropertyDescriptor[] childAccessors = new PropertyDescriptor[listAccessors == null ? 1 : listAccessors.Length + 1];
					if (listAccessors != null)
						listAccessors.CopyTo(childAccessors, 0);
					childAccessors[childAccessors.Length - 1] = property;
					this.AddColumns(childBand, childAccessors);
				}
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

		public void BeginInit()
		{
		}

		public void EndInit()
		{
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

		private void Bind()
		{
			if (this.list is IBindingList)
				((IBindingList)this.list).ListChanged -= this.OnListChanged;
			this.list = this.dataSource == null ? null : ListBindingHelper.GetList(this.dataSource) as IList;
			UltraGridBand band = this.displayLayout.Bands[0];
			band.Columns.Clear();
			this.displayLayout.Bands.RemoveChildBands();
			this.rows.Reset();
			this.activeCell = null;
			this.activeRow = null;
			this.selected.Cells.Reset();
			if (this.list != null)
			{
				ITypedList typedList = this.list as ITypedList;
				band.Key = typedList != null ? typedList.GetListName(null) : ListBindingHelper.GetListName(this.list, null);
				this.AddColumns(band, null);
				if (this.list is IBindingList)
					((IBindingList)this.list).ListChanged += this.OnListChanged;
			}
			if (this.InitializeLayout != null)
				this.InitializeLayout(this, new InitializeLayoutEventArgs(this.displayLayout));
			this.InitializeRows(this.rows);
		}

		/// <summary>Set by the grid when an editor took the last key press; cleared when a header edit ends.</summary>
		internal bool editorWantedLastKeyDown;

		public event AfterHeaderExitEditModeEventHandler AfterHeaderExitEditMode;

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
	}
}
