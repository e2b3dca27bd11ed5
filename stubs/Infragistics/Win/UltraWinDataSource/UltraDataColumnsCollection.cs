// Stand-in for the vendor control library (not its code): the columns of a data source band, found by key or index.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinDataSource
{
	public class UltraDataColumnsCollection : IEnumerable<UltraDataColumn>
	{
		private readonly UltraDataBand band;
		private readonly List<UltraDataColumn> columns = new List<UltraDataColumn>();

		internal UltraDataColumnsCollection(UltraDataBand band)
		{
			this.band = band;
		}

		public int Count
		{
			get { return this.columns.Count; }
		}

		public UltraDataColumn this[int index]
		{
			get { return this.columns[index]; }
		}

		public UltraDataColumn this[string key]
		{
			get
			{
				UltraDataColumn column = this.Find(key);
				if (column == null)
					throw new ArgumentException("No column with the key '" + key + "'.", "key");
				return column;
			}
		}

		public UltraDataColumn Add(string key)
		{
			return this.Add(key, typeof(string));
		}

		public UltraDataColumn Add(string key, Type dataType)
		{
			UltraDataColumn column = new UltraDataColumn(this.band, key, dataType);
			this.columns.Add(column);
			return column;
		}

		/// <summary>Adds the designer's columns (UltraDataColumn objects) to this band.</summary>
		public void AddRange(object[] columns)
		{
			foreach (UltraDataColumn column in columns)
			{
				column.Band = this.band;
				this.columns.Add(column);
			}
		}

		public void Clear()
		{
			this.columns.Clear();
		}

		public void RemoveAt(int index)
		{
			this.columns.RemoveAt(index);
		}

		internal int IndexOf(UltraDataColumn column)
		{
			return this.columns.IndexOf(column);
		}

		internal UltraDataColumn Find(string key)
		{
			foreach (UltraDataColumn column in this.columns)
				if (column.Key == key)
					return column;
			return null;
		}

		public IEnumerator<UltraDataColumn> GetEnumerator()
		{
			return this.columns.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
