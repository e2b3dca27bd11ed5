// Stand-in for the vendor control library (not its code): the cells of a grid row, one per column.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class CellsCollection : IEnumerable<UltraGridCell>
	{
		private readonly UltraGridRow row;
		private readonly Dictionary<UltraGridColumn, UltraGridCell> cells = new Dictionary<UltraGridColumn, UltraGridCell>();

		internal CellsCollection(UltraGridRow row)
		{
			this.row = row;
		}

		public UltraGridCell this[string key]
		{
			get { return this[this.row.Band.Columns[key]]; }
		}

		/// <summary>The cell of the band's column at the index.</summary>
		public UltraGridCell this[int index]
		{
			get { return this[this.row.Band.Columns[index]]; }
		}

		public UltraGridCell this[UltraGridColumn column]
		{
			get
			{
				UltraGridCell cell;
				if (!this.cells.TryGetValue(column, out cell))
				{
					cell = new UltraGridCell(this.row, column);
					this.cells.Add(column, cell);
				}
				return cell;
			}
		}

		/// <summary>Whether the row's band has a column with that key.</summary>
		public bool Exists(string key)
		{
			return this.row.Band.Columns.Exists(key);
		}

		public IEnumerator<UltraGridCell> GetEnumerator()
		{
			List<UltraGridCell> all = new List<UltraGridCell>();
			foreach (UltraGridColumn column in this.row.Band.Columns)
				all.Add(this[column]);
			return all.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
