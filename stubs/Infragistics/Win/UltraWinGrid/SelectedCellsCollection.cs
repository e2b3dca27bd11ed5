// Stand-in for the vendor control library (not its code): the selected cells of a grid; a change raises the grid's AfterSelectChange.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class SelectedCellsCollection : IEnumerable<UltraGridCell>
	{
		private readonly UltraGrid grid;
		private readonly List<UltraGridCell> cells = new List<UltraGridCell>();

		internal SelectedCellsCollection(UltraGrid grid)
		{
			this.grid = grid;
		}

		public int Count
		{
			get { return this.cells.Count; }
		}

		public UltraGridCell this[int index]
		{
			get { return this.cells[index]; }
		}

		public int Add(UltraGridCell cell)
		{
			this.cells.Add(cell);
			this.grid.OnAfterSelectChange(new AfterSelectChangeEventArgs(typeof(UltraGridCell)));
			return this.cells.Count - 1;
		}

		/// <summary>Empties the selection without an event (the grid does this when it rebuilds its rows).</summary>
		internal void Reset()
		{
			this.cells.Clear();
		}

		public IEnumerator<UltraGridCell> GetEnumerator()
		{
			return this.cells.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
		/// <summary>Empties the selection and raises the grid's AfterSelectChange.</summary>
		public void Clear()
		{
			this.cells.Clear();
			this.grid.OnAfterSelectChange(new AfterSelectChangeEventArgs(typeof(UltraGridCell)));
		}
	}
}
