// Stand-in for the vendor control library (not its code): the selected column headers of a grid; a change raises the grid's AfterSelectChange.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class SelectedColsCollection : IEnumerable<ColumnHeader>
	{
		private readonly UltraGrid grid;
		private readonly List<ColumnHeader> headers = new List<ColumnHeader>();

		internal SelectedColsCollection(UltraGrid grid)
		{
			this.grid = grid;
		}

		public int Count
		{
			get { return this.headers.Count; }
		}

		public ColumnHeader this[int index]
		{
			get { return this.headers[index]; }
		}

		public int Add(ColumnHeader header)
		{
			this.headers.Add(header);
			this.grid.OnAfterSelectChange(new AfterSelectChangeEventArgs(typeof(ColumnHeader)));
			return this.headers.Count - 1;
		}

		internal void Remove(ColumnHeader header)
		{
			if (this.headers.Remove(header))
				this.grid.OnAfterSelectChange(new AfterSelectChangeEventArgs(typeof(ColumnHeader)));
		}

		/// <summary>Empties the selection without an event (the grid does this before it selects something else).</summary>
		internal void Reset()
		{
			this.headers.Clear();
		}

		public void Clear()
		{
			this.headers.Clear();
			this.grid.OnAfterSelectChange(new AfterSelectChangeEventArgs(typeof(ColumnHeader)));
		}

		public bool Contains(ColumnHeader header)
		{
			return this.headers.Contains(header);
		}

		public IEnumerator<ColumnHeader> GetEnumerator()
		{
			return this.headers.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
