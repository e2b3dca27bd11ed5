// Stand-in for the vendor control library (not its code): the columns of a pivot grid, by index and by key.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinPivotGrid.Data
{
	public class PivotGridColumnsCollection
	{
		private readonly List<PivotGridColumn> columns = new List<PivotGridColumn>();
		private readonly Dictionary<string, int> keyLookup = new Dictionary<string, int>();

		public int Count
		{
			get { return this.columns.Count; }
		}

		/// <summary>The column at the index, null when there is none.</summary>
		public PivotGridColumn this[int index, bool create]
		{
			get { return index >= 0 && index < this.columns.Count ? this.columns[index] : null; }
		}

		/// <summary>The index of each column by its key.</summary>
		internal Dictionary<string, int> KeyLookup
		{
			get { return this.keyLookup; }
		}

		/// <summary>Adds a column with the key at the end (the grid's data fills the columns).</summary>
		internal PivotGridColumn Add(string key)
		{
			PivotGridColumn column = new PivotGridColumn(this.columns.Count, key);
			this.keyLookup.Add(key, column.Index);
			this.columns.Add(column);
			return column;
		}
	}
}
