// Stand-in for the vendor control library (not its code): the columns of a grid band, looked up by key.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class ColumnsCollection : IEnumerable<UltraGridColumn>
	{
		private readonly List<UltraGridColumn> columns = new List<UltraGridColumn>();

		public int Count
		{
			get { return this.columns.Count; }
		}

		public UltraGridColumn this[string key]
		{
			get
			{
				foreach (UltraGridColumn column in this.columns)
					if (column.Key == key)
						return column;
				// Keys are found regardless of case (callers name one data column "...SpaceportID" and "...SpacePortID").
				foreach (UltraGridColumn column in this.columns)
					if (string.Equals(column.Key, key, System.StringComparison.OrdinalIgnoreCase))
						return column;
				throw new System.ArgumentException("No column with the key '" + key + "'.", "key");
			}
		}

		/// <summary>A column made for a field goes after the band's columns (in visible position too).</summary>
		internal void Add(UltraGridColumn column)
		{
			column.Header.SetVisiblePosition(this.NextVisiblePosition());
			this.columns.Add(column);
		}

		/// <summary>Adds an unbound column after the band's columns; its cells keep the values set on them.</summary>
		public UltraGridColumn Add(string key)
		{
			UltraGridColumn column = new UltraGridColumn(this.Band, key, null);
			column.Header.SetVisiblePosition(this.NextVisiblePosition());
			this.columns.Add(column);
			return column;
		}

		/// <summary>The visible position after the last column's.</summary>
		private int NextVisiblePosition()
		{
			int next = 0;
			foreach (UltraGridColumn column in this.columns)
				next = System.Math.Max(next, column.Header.VisiblePosition + 1);
			return next;
		}

		/// <summary>Adds an unbound column with the key and the header caption.</summary>
		public UltraGridColumn Add(string key, string caption)
		{
			UltraGridColumn column = this.Add(key);
			column.Header.Caption = caption;
			return column;
		}

		internal void Clear()
		{
			this.columns.Clear();
		}

		/// <summary>Adds designer columns to the band.</summary>
		public void AddRange(object[] columns)
		{
			foreach (UltraGridColumn column in columns)
			{
				column.Band = this.Band;
				this.columns.Add(column);
				this.Band.SortedColumns.Follow(column);
			}
		}

		/// <summary>Before a new binding: drops the columns made for fields; designer columns stay, unbound.</summary>
		internal void RemoveAll(System.Predicate<UltraGridColumn> match)
		{
			this.columns.RemoveAll(match);
		}

		internal void ClearBound()
		{
			this.columns.RemoveAll(c => !c.IsDesignerColumn);
			foreach (UltraGridColumn column in this.columns)
				column.Property = null;
		}

		public ColumnEnumerator GetEnumerator()
		{
			return new ColumnEnumerator(this.columns.GetEnumerator());
		}

		IEnumerator<UltraGridColumn> IEnumerable<UltraGridColumn>.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		internal UltraGridBand Band { get; set; }
		public bool Exists(string key) { foreach (UltraGridColumn column in this.columns) if (column.Key == key) return true; return false; }

		public UltraGridColumn this[int index]
		{
			get { return this.columns[index]; }
		}

		public int IndexOf(UltraGridColumn column)
		{
			return this.columns.IndexOf(column);
		}
	}
}
