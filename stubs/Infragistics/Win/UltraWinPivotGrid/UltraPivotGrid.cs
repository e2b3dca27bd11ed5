// Stand-in for the vendor control library (not its code): the pivot grid control (plain control; holds its data, selection and sort, raises its events, draws nothing).
using System;
using System.Windows.Forms;
using Infragistics.Win.UltraWinPivotGrid.Data;
using Infragistics.Win.UltraWinPivotGrid.Internal;

namespace Infragistics.Win.UltraWinPivotGrid
{
	public class UltraPivotGrid : UltraControlBase, Infragistics.Shared.ISelectionManager
	{
		/// <summary>The stand-in pivot grid selects through its own strategies, not through this call.</summary>
		bool Infragistics.Shared.ISelectionManager.SelectItem(Infragistics.Shared.ISelectableItem item, bool clearExistingSelection)
		{
			return false;
		}
		// The rest of the selection manager: the stand-in's own selection does not go through these.
		bool Infragistics.Shared.ISelectionManager.ActivateItem(Infragistics.Shared.ISelectableItem item) { return true; }
		bool Infragistics.Shared.ISelectionManager.UnselectItem(Infragistics.Shared.ISelectableItem item, bool clearExistingSelection) { return false; }
		bool Infragistics.Shared.ISelectionManager.SelectRange(Infragistics.Shared.ISelectableItem item, bool clearExistingSelection) { return false; }
		bool Infragistics.Shared.ISelectionManager.UnselectRange(Infragistics.Shared.ISelectableItem item, bool clearExistingSelection) { return false; }
		void Infragistics.Shared.ISelectionManager.SetPivotItem(Infragistics.Shared.ISelectableItem item, bool isRangeSelect) { }
		Infragistics.Shared.ISelectableItem Infragistics.Shared.ISelectionManager.GetPivotItem(Infragistics.Shared.ISelectableItem item) { return null; }
		void Infragistics.Shared.ISelectionManager.OnMouseUp(ref Infragistics.Win.MouseMessageInfo msginfo) { }
		bool Infragistics.Shared.ISelectionManager.IsMaxSelectedItemsExceeded(Infragistics.Shared.ISelectableItem item) { return false; }
		void Infragistics.Shared.ISelectionManager.ClearInitialSelection() { }
		void Infragistics.Shared.ISelectionManager.SetInitialSelection(Infragistics.Shared.ISelectableItem item) { }
		Infragistics.Shared.ISelectionStrategy Infragistics.Shared.ISelectionManager.GetSelectionStrategy(Infragistics.Shared.ISelectableItem item) { return null; }
		bool Infragistics.Shared.ISelectionManager.IsItemSelectableWithCurrentSelection(Infragistics.Shared.ISelectableItem item) { return true; }
		System.Windows.Forms.Control Infragistics.Shared.ISelectionManager.GetControl() { return this; }
		Infragistics.Shared.ISelectableItem Infragistics.Shared.ISelectionManager.ItemNearestPoint(System.Drawing.Point point, Infragistics.Shared.ISelectableItem item) { return null; }
		void Infragistics.Shared.ISelectionManager.DoDragScrollVertical(int timerInterval) { }
		void Infragistics.Shared.ISelectionManager.DoDragScrollHorizontal(int timerInterval) { }
		bool Infragistics.Shared.ISelectionManager.DoesDragNeedScrollVertical(System.Drawing.Point mouseLoc, ref int timerInterval) { return false; }
		bool Infragistics.Shared.ISelectionManager.DoesDragNeedScrollHorizontal(System.Drawing.Point mouseLoc, ref int timerInterval) { return false; }
		void Infragistics.Shared.ISelectionManager.EnterSnakingMode(Infragistics.Shared.ISelectableItem item) { }
		void Infragistics.Shared.ISelectionManager.TranslateItem(ref Infragistics.Shared.ISelectableItem item) { }
		bool Infragistics.Shared.ISelectionManager.OnDragStart(Infragistics.Shared.ISelectableItem item, System.Drawing.Point mousePosition) { return false; }
		void Infragistics.Shared.ISelectionManager.OnDragMove(ref Infragistics.Win.MouseMessageInfo msginfo) { }
		void Infragistics.Shared.ISelectionManager.OnDragEnd(bool cancelled) { }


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
