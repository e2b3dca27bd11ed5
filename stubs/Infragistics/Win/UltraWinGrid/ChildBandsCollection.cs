// Stand-in for the vendor control library (not its code): the child bands under a row, each with its rows.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class ChildBandsCollection : IEnumerable<UltraGridChildBand>
	{
		private readonly List<UltraGridChildBand> childBands = new List<UltraGridChildBand>();

		internal ChildBandsCollection(UltraGridRow row)
		{
			foreach (RowsCollection rows in row.ChildRowsCollections)
				this.childBands.Add(new UltraGridChildBand(row, rows));
		}

		public int Count
		{
			get { return this.childBands.Count; }
		}

		public UltraGridChildBand this[int index]
		{
			get { return this.childBands[index]; }
		}

		public UltraGridChildBand this[string key]
		{
			get { return this.childBands.Find(c => c.Band.Key == key); }
		}

		public UltraGridChildBand this[UltraGridBand band]
		{
			get { return this.childBands.Find(c => c.Band == band); }
		}

		public IEnumerator<UltraGridChildBand> GetEnumerator()
		{
			return this.childBands.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
