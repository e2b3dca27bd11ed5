// Stand-in for the vendor control library (not its code): the sub-item columns of the list view.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListView
{
	/// <summary>
	/// Holds the sub-item columns in adding order; each added column is bound to this list view and
	/// gets Details view position one past the columns already there (first: 1).
	/// </summary>
	public class UltraListViewSubItemColumnsCollection : IEnumerable<UltraListViewSubItemColumn>
	{
		private readonly List<UltraListViewSubItemColumn> columns = new List<UltraListViewSubItemColumn>();
		private readonly UltraListView control;

		internal UltraListViewSubItemColumnsCollection(UltraListView control)
		{
			this.control = control;
		}

		public int Count
		{
			get { return this.columns.Count; }
		}

		public UltraListViewSubItemColumn this[int index]
		{
			get { return this.columns[index]; }
		}

		public UltraListViewSubItemColumn this[string key]
		{
			get { return this.columns.Find(c => c.Key == key); }
		}

		/// <summary>Adds a column with the key; its Details view position follows the columns already there.</summary>
		public UltraListViewSubItemColumn Add(string key)
		{
			UltraListViewSubItemColumn column = new UltraListViewSubItemColumn(key);
			this.Add(column);
			return column;
		}

		public void Add(UltraListViewSubItemColumn column)
		{
			column.Control = this.control;
			column.VisiblePositionInDetailsView = this.columns.Count + 1;
			this.columns.Add(column);
		}

		public void Clear()
		{
			this.columns.Clear();
		}

		public void AddRange(UltraListViewSubItemColumn[] columns)
		{
			foreach (UltraListViewSubItemColumn column in columns)
				this.Add(column);
		}

		public int IndexOf(UltraListViewSubItemColumn column)
		{
			return this.columns.IndexOf(column);
		}

		public IEnumerator<UltraListViewSubItemColumn> GetEnumerator()
		{
			return this.columns.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
