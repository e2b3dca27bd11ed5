// Stand-in for the vendor control library (not its code): the selected rows of a grid; a change raises the grid's AfterSelectChange.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class SelectedRowsCollection : IEnumerable<UltraGridRow>
	{
		private readonly UltraGrid grid;
		private readonly List<UltraGridRow> rows = new List<UltraGridRow>();

		internal SelectedRowsCollection(UltraGrid grid)
		{
			this.grid = grid;
		}

		public int Count
		{
			get { return this.rows.Count; }
		}

		public UltraGridRow this[int index]
		{
			get { return this.rows[index]; }
		}

		public int Add(UltraGridRow row)
		{
			this.rows.Add(row);
			this.grid.OnAfterSelectChange(new AfterSelectChangeEventArgs(typeof(UltraGridRow)));
			return this.rows.Count - 1;
		}

		public void Remove(UltraGridRow row)
		{
			if (this.rows.Remove(row))
				this.grid.OnAfterSelectChange(new AfterSelectChangeEventArgs(typeof(UltraGridRow)));
		}

		public bool Contains(UltraGridRow row)
		{
			return this.rows.Contains(row);
		}

		/// <summary>Empties the selection without an event (the grid does this before it selects something else).</summary>
		internal void Reset()
		{
			this.rows.Clear();
		}

		public IEnumerator<UltraGridRow> GetEnumerator()
		{
			return this.rows.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
		public void AddRange(object[] rows)
		{
			foreach (UltraGridRow row in rows)
				this.Add(row);
		}
	}
}
