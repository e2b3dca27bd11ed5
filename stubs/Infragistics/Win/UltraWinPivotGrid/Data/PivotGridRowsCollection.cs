// Stand-in for the vendor control library (not its code): the rows of a pivot grid.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinPivotGrid.Data
{
	public class PivotGridRowsCollection
	{
		private readonly PivotGridData data;
		private readonly List<PivotGridRow> rows = new List<PivotGridRow>();

		internal PivotGridRowsCollection(PivotGridData data)
		{
			this.data = data;
		}

		public int Count
		{
			get { return this.rows.Count; }
		}

		/// <summary>The row at the index, null when there is none.</summary>
		public PivotGridRow this[int index, bool create]
		{
			get { return index >= 0 && index < this.rows.Count ? this.rows[index] : null; }
		}

		/// <summary>Adds a row with the key at the end (the grid's data fills the rows).</summary>
		internal PivotGridRow Add(string key)
		{
			PivotGridRow row = new PivotGridRow(this.data, this.rows.Count, key);
			this.rows.Add(row);
			return row;
		}
	}
}
