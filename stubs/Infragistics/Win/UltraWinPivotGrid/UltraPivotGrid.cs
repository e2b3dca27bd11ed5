// Stand-in for the vendor control library (not its code): the pivot grid control (plain control; holds its data, selection and sort, raises its events, draws nothing).
using System;
using System.Windows.Forms;
using Infragistics.Win.UltraWinPivotGrid.Data;
using Infragistics.Win.UltraWinPivotGrid.Internal;

namespace Infragistics.Win.UltraWinPivotGrid
{
	public class UltraPivotGrid : UltraControlBase, ISelectionManager
	{
		/// <summary>The stand-in pivot grid selects through its own strategies, not through this call.</summary>
		bool ISelectionManager.SelectItem(ISelectableItem item, bool clearExistingSelection)
		{
			return false;
		}

		private PivotGridData data;
		private Selection selection;
		private SortedColumnsCollection sortedColumns;
		private Metrics metrics;

		public event EventHandler<ColumnSortingEventArgs> ColumnSorting;
		public event EventHandler<ColumnSortedEventArgs> ColumnSorted;
		public event EventHandler<SelectionChangingEventArgs> SelectionChanging;
		public event EventHandler<SelectionChangedEventArgs> SelectionChanged;

		public Infragistics.Olap.OlapDataSource DataSource { get; set; }
		public IFormatProvider FormatProvider { get; set; }
		public bool UseServerFormat { get; set; }
		public RowHeaderLayout RowHeaderLayout { get; set; }
		public int RowHeaderIndentation { get; set; }

		/// <summary>The rows and columns of the loaded data.</summary>
		internal PivotGridData Data
		{
			get { return this.data ?? (this.data = new PivotGridData()); }
			set { this.data = value; }
		}

		public PivotGridColumnsCollection Columns
		{
			get { return this.Data.Columns; }
		}

		public PivotGridRowsCollection Rows
		{
			get { return this.Data.Rows; }
		}

		public Selection Selection
		{
			get { return this.selection ?? (this.selection = new Selection(this)); }
		}

		public SortedColumnsCollection SortedColumns
		{
			get { return this.sortedColumns ?? (this.sortedColumns = new SortedColumnsCollection(this)); }
		}

		internal Metrics Metrics
		{
			get { return this.metrics ?? (this.metrics = new Metrics()); }
		}

		internal OlapData OlapData { get; set; }
		internal OlapDataView DataView { get; set; }
		internal int DataVersion { get; set; }

		/// <summary>Raises the event the id names with the given arguments.</summary>
		internal void RaiseEvent(UltraPivotGridEventIds id, EventArgs e)
		{
			switch (id)
			{
				case UltraPivotGridEventIds.ColumnSorting:
					if (this.ColumnSorting != null)
						this.ColumnSorting(this, (ColumnSortingEventArgs)e);
					break;
				case UltraPivotGridEventIds.ColumnSorted:
					if (this.ColumnSorted != null)
						this.ColumnSorted(this, (ColumnSortedEventArgs)e);
					break;
				case UltraPivotGridEventIds.SelectionChanging:
					if (this.SelectionChanging != null)
						this.SelectionChanging(this, (SelectionChangingEventArgs)e);
					break;
				case UltraPivotGridEventIds.SelectionChanged:
					if (this.SelectionChanged != null)
						this.SelectionChanged(this, (SelectionChangedEventArgs)e);
					break;
			}
		}
	}
}
