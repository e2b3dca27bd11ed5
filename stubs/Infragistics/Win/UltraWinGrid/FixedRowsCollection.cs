// Stand-in for the vendor control library (not its code): the fixed rows of a rows collection, in the order they were fixed.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class FixedRowsCollection : IEnumerable<UltraGridRow>
	{
		private readonly List<UltraGridRow> rows = new List<UltraGridRow>();

		internal FixedRowsCollection()
		{
		}

		/// <summary>Fixes the row (a row already fixed stays where it is).</summary>
		public void Add(UltraGridRow row)
		{
			if (!this.rows.Contains(row))
				this.rows.Add(row);
		}

		public void Remove(UltraGridRow row)
		{
			this.rows.Remove(row);
		}

		public void Clear()
		{
			this.rows.Clear();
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
