// Stand-in for the vendor control library (not its code): a row of a data source band: a cell value never set is asked for through CellDataRequested; child rows per child band.
using System;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinDataSource
{
	public class UltraDataRow
	{
		private readonly Dictionary<string, object> values = new Dictionary<string, object>();
		private readonly Dictionary<string, UltraDataRowsCollection> childRows = new Dictionary<string, UltraDataRowsCollection>();

		internal UltraDataRow(UltraDataRowsCollection parentCollection)
		{
			this.ParentCollection = parentCollection;
		}

		/// <summary>A row the designer writes: column keys each followed by the cell's value; it joins a collection through AddRange.</summary>
		public UltraDataRow(object[] columnKeysAndValues)
		{
			for (int i = 0; i + 1 < columnKeysAndValues.Length; i += 2)
				this.values[(string)columnKeysAndValues[i]] = columnKeysAndValues[i + 1];
		}

		/// <summary>Like UltraDataRow(columnKeysAndValues), with the rows of child bands: each child band's key followed by its rows.</summary>
		public UltraDataRow(object[] columnKeysAndValues, object[] childBandKeysAndRows)
			: this(columnKeysAndValues)
		{
			for (int i = 0; i + 1 < childBandKeysAndRows.Length; i += 2)
				this.childRows[(string)childBandKeysAndRows[i]] = (UltraDataRowsCollection)childBandKeysAndRows[i + 1];
		}

		public UltraDataRowsCollection ParentCollection { get; internal set; }

		public UltraDataBand Band
		{
			get { return this.ParentCollection.Band; }
		}

		public UltraDataRow ParentRow
		{
			get { return this.ParentCollection.ParentRow; }
		}

		/// <summary>The row's position in its collection.</summary>
		public int Index
		{
			get { return this.ParentCollection.IndexOf(this); }
		}

		public object Tag { get; set; }

		/// <summary>Where the row was last found in its collection (its collection checks it before use).</summary>
		internal int IndexHint = -1;

		/// <summary>A set value, else the value the CellDataRequested handler gives (DBNull when none).</summary>
		public object this[string columnKey]
		{
			get { return this.GetCellValue(this.Band.Columns[columnKey]); }
			set
			{
				UltraDataColumn column = this.ParentCollection == null || this.ParentCollection.Band == null ? null : this.Band.Columns.Find(columnKey);
				if (column != null)
				{
					this[column] = value;
					return;
				}
				Infragistics.Win.UltraWinGrid.UltraGridRow.FilterInputVersion++;
				this.values[columnKey] = value;
			}
		}

		public object this[UltraDataColumn column]
		{
			get { return this.GetCellValue(column); }
			set
			{
				// A changed value has the grids' filters read it again, and the bound lists (a grid, its calc manager's formulas) are told of it.
				bool bound = this.ParentCollection != null && this.ParentCollection.Band != null;
				bool changed = !bound || !object.Equals(this.GetCellValue(column), value);
				if (changed)
					Infragistics.Win.UltraWinGrid.UltraGridRow.FilterInputVersion++;
				this.values[column.Key] = value;
				if (changed && bound)
					this.ParentCollection.NotifyItemChanged(this);
			}
		}

		/// <summary>The value of the cell in the column at the given position of the band.</summary>
		public object this[int columnIndex]
		{
			get { return this[this.Band.Columns[columnIndex]]; }
			set { this[this.Band.Columns[columnIndex]] = value; }
		}

		/// <summary>Sets the value of the cell in the column at the given position of the band.</summary>
		public void SetCellValue(int columnIndex, object value)
		{
			this[this.Band.Columns[columnIndex]] = value;
		}

		public void SetCellValue(UltraDataColumn column, object value)
		{
			this[column] = value;
		}

		/// <summary>The rows of the given child band under this row.</summary>
		public UltraDataRowsCollection GetChildRows(string childBandKey)
		{
			UltraDataRowsCollection rows;
			if (this.childRows.TryGetValue(childBandKey, out rows) && rows.Band == null)
				rows.Attach(this.Band.ChildBands[childBandKey], this);
			if (rows == null)
			{
				rows = new UltraDataRowsCollection(this.Band.ChildBands[childBandKey], this);
				this.childRows.Add(childBandKey, rows);
			}
			return rows;
		}

		/// <summary>The rows of the child band at the given position under this row.</summary>
		public UltraDataRowsCollection GetChildRows(int childBandIndex)
		{
			return this.GetChildRows(this.Band.ChildBands[childBandIndex].Key);
		}

		private object GetCellValue(UltraDataColumn column)
		{
			object value;
			if (this.values.TryGetValue(column.Key, out value))
				return value;
			value = this.Band.DataSource.OnCellDataRequested(this, column);
			return value ?? DBNull.Value;
		}
	}
}
