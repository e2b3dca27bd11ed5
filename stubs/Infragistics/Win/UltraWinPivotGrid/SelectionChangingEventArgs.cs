// Stand-in for the vendor control library (not its code): data of the cancelable event raised before a selection change (the proposed selection).
using System.ComponentModel;
using Infragistics.Win.UIActionNotification;

namespace Infragistics.Win.UltraWinPivotGrid
{
	public class SelectionChangingEventArgs : CancelEventArgs
	{
		public SelectionChangingEventArgs(UIAction action, SelectedRowsCollectionBase rows, SelectedColumnsCollectionBase columns,
			SelectedCellsCollectionBase cells, SelectionChangeType changeType, bool clearExisting)
		{
			this.Action = action;
			this.Rows = rows;
			this.Columns = columns;
			this.Cells = cells;
			this.ChangeType = changeType;
			this.ClearExisting = clearExisting;
		}

		public UIAction Action { get; private set; }
		public SelectedRowsCollectionBase Rows { get; private set; }
		public SelectedColumnsCollectionBase Columns { get; private set; }
		public SelectedCellsCollectionBase Cells { get; private set; }
		public SelectionChangeType ChangeType { get; private set; }
		public bool ClearExisting { get; private set; }
	}
}
