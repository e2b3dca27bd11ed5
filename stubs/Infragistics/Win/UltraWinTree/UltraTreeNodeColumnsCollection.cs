// Stand-in for the vendor control library (not its code): the columns of a column set.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinTree
{
	public class UltraTreeNodeColumnsCollection : TreeColumnsCollection, IEnumerable<UltraTreeNodeColumn>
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

		/// <summary>The column of the key (keys match whatever their case).</summary>
		public UltraTreeNodeColumn this[string key]
		{
			get { return this.columns.Find(c => string.Equals(c.Key, key, System.StringComparison.OrdinalIgnoreCase)); }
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

		/// <summary>Takes the column out of the set (a column the set does not hold, or null, changes nothing).</summary>
		public void Remove(UltraTreeNodeColumn column)
		{
			this.columns.Remove(column);
		}

		public void Clear()
		{
			this.columns.Clear();
		}

		public int IndexOf(UltraTreeNodeColumn column)
		{
			return this.columns.IndexOf(column);
		}

		public TreeColumnsCollection.UltraTreeNodeColumnEnumerator GetEnumerator()
		{
			return new TreeColumnsCollection.UltraTreeNodeColumnEnumerator(this.columns);
		}

		IEnumerator<UltraTreeNodeColumn> IEnumerable<UltraTreeNodeColumn>.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
