// Stand-in for the vendor control library (not its code): the columns of a column set.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinTree
{
	public class UltraTreeNodeColumnsCollection : IEnumerable<UltraTreeNodeColumn>
	{
		private readonly List<UltraTreeNodeColumn> columns = new List<UltraTreeNodeColumn>();
		private readonly UltraTreeColumnSet columnSet;

		internal UltraTreeNodeColumnsCollection(UltraTreeColumnSet columnSet)
		{
			this.columnSet = columnSet;
		}

		public int Count
		{
			get { return this.columns.Count; }
		}

		public UltraTreeNodeColumn this[int index]
		{
			get { return this.columns[index]; }
		}

		public UltraTreeNodeColumn this[string key]
		{
			get { return this.columns.Find(c => c.Key == key); }
		}

		public UltraTreeNodeColumn Add(string key)
		{
			UltraTreeNodeColumn column = new UltraTreeNodeColumn(key);
			this.Add(column);
			return column;
		}

		public void Add(UltraTreeNodeColumn column)
		{
			column.ColumnSet = this.columnSet;
			this.columns.Add(column);
		}

		public void Clear()
		{
			this.columns.Clear();
		}

		public int IndexOf(UltraTreeNodeColumn column)
		{
			return this.columns.IndexOf(column);
		}

		public IEnumerator<UltraTreeNodeColumn> GetEnumerator()
		{
			return this.columns.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
