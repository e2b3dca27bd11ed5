// Stand-in for the vendor control library (not its code): the fixed rows of a rows collection, in the order they were fixed (a change draws the grid again).
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class FixedRowsCollection : IEnumerable<UltraGridRow>
	{
		private readonly List<UltraGridRow> rows = new List<UltraGridRow>();
		private readonly UltraGrid grid;

		internal FixedRowsCollection(UltraGrid grid)
		{
			this.grid = grid;
		}

		/// <summary>Fixes the row (a row already fixed stays where it is).</summary>
		public void Add(UltraGridRow row)
		{
			if (!this.rows.Contains(row))
				this.rows.Add(row);
			this.Repaint();
		}

		public void Remove(UltraGridRow row)
		{
			this.rows.Remove(row);
			this.Repaint();
		}

		public void Clear()
		{
			this.rows.Clear();
			this.Repaint();
		}

		private void Repaint()
		{
			if (this.grid != null)
				this.grid.Invalidate();
		}

		public bool Contains(UltraGridRow row)
		{
			return this.rows.Contains(row);
		}

		public int Count
		{
			get { return this.rows.Count; }
		}

		public UltraGridRow this[int index]
		{
			get { return this.rows[index]; }
		}

		public IEnumerator<UltraGridRow> GetEnumerator()
		{
			return this.rows.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
