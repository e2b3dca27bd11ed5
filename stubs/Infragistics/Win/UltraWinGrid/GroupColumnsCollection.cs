// Stand-in for the vendor control library (not its code): the columns of a group (each keeps its position in the group).
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class GroupColumnsCollection : IEnumerable<UltraGridColumn>
	{
		private readonly List<UltraGridColumn> columns = new List<UltraGridColumn>();

		internal GroupColumnsCollection(UltraGridGroup group)
		{
			this.Group = group;
		}

		public UltraGridGroup Group { get; private set; }

		/// <summary>Puts the column into the group at the position (its header's visible position).</summary>
		public void Add(UltraGridColumn column, int visiblePosition)
		{
			this.columns.Remove(column);
			this.columns.Add(column);
			column.Header.SetVisiblePosition(visiblePosition);
		}

		public int Count
		{
			get { return this.columns.Count; }
		}

		public UltraGridColumn this[int index]
		{
			get { return this.columns[index]; }
		}

		public IEnumerator<UltraGridColumn> GetEnumerator()
		{
			return this.columns.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
