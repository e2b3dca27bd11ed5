// Stand-in for the vendor control library (not its code): the columns the Details view shows, in order.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListView
{
	public class VisibleColumnsCollection : IEnumerable<UltraListViewColumnBase>
	{
		private readonly List<UltraListViewColumnBase> columns;

		internal VisibleColumnsCollection(List<UltraListViewColumnBase> columns)
		{
			this.columns = columns;
		}

		public int Count
		{
			get { return this.columns.Count; }
		}

		public UltraListViewColumnBase this[int index]
		{
			get { return this.columns[index]; }
		}

		public int IndexOf(UltraListViewColumnBase column)
		{
			return this.columns.IndexOf(column);
		}

		/// <summary>The resolved width of each column.</summary>
		internal List<int> ColumnWidths
		{
			get { return this.columns.ConvertAll(c => c.SettingsResolved.Width); }
		}

		public IEnumerator<UltraListViewColumnBase> GetEnumerator()
		{
			return this.columns.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
