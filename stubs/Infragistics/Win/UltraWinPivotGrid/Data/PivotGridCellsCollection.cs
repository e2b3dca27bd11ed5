// Stand-in for the vendor control library (not its code): the cells of a pivot grid row, one per column.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinPivotGrid.Data
{
	public class PivotGridCellsCollection
	{
		private readonly PivotGridData data;
		private readonly PivotGridRow row;
		private readonly Dictionary<int, PivotGridCell> cells = new Dictionary<int, PivotGridCell>();

		internal PivotGridCellsCollection(PivotGridData data, PivotGridRow row)
		{
			this.data = data;
			this.row = row;
		}

		/// <summary>The cell in the column; made on first use when <paramref name="create"/> is set, null for a column the grid lacks.</summary>
		public PivotGridCell this[int columnIndex, bool create]
		{
			get
			{
				PivotGridCell cell;
				if (!this.cells.TryGetValue(columnIndex, out cell) && create)
				{
					PivotGridColumn column = this.data.Columns[columnIndex, true];
					if (column != null)
						this.cells[columnIndex] = cell = new PivotGridCell(this.row, column);
				}
				return cell;
			}
		}
	}
}
