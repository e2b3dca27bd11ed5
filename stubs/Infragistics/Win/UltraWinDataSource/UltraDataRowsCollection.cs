// Stand-in for the vendor control library (not its code): the rows of one data source band under one parent row; a bindable list whose fields are the band's columns and child bands.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinDataSource
{
	public class UltraDataRowsCollection : IBindingList, ITypedList, IEnumerable<UltraDataRow>
	{
		private readonly List<UltraDataRow> rows = new List<UltraDataRow>();
		private ListChangedEventHandler listChanged;

		internal UltraDataRowsCollection(UltraDataBand band, UltraDataRow parentRow)
		{
			this.Band = band;
			this.ParentRow = parentRow;
		}

		/// <summary>Rows the designer writes for a child band of a row; they join the band when the row is first asked for them.</summary>
		public UltraDataRowsCollection(UltraDataRow[] rows)
		{
			foreach (UltraDataRow row in rows)
			{
				row.ParentCollection = this;
				this.rows.Add(row);
			}
		}

		/// <summary>Like UltraDataRowsCollection(rows); the designer's second argument (no data of the stand-in's) is not used.</summary>
		public UltraDataRowsCollection(UltraDataRow[] rows, object data)
			: this(rows)
		{
		}

		internal void Attach(UltraDataBand band, UltraDataRow parentRow)
		{
			this.Band = band;
			this.ParentRow = parentRow;
		}

		public UltraDataBand Band { get; private set; }

		public UltraDataRow ParentRow { get; private set; }

		public int Count
		{
			get { return this.rows.Count; }
		}

		public UltraDataRow this[int index]
		{
			get { return this.rows[index]; }
		}

		/// <summary>Values given through CellDataRequested are not kept here, so there is nothing to drop; the grids' filters read the values again.</summary>
		public void ResetCachedValues()
		{
			Infragistics.Win.UltraWinGrid.UltraGridRow.FilterInputVersion++;
		}

		/// <summary>Tells the bound lists that the rows changed as a whole (a reset).</summary>
		public void NotifyListReset()
		{
			if (this.listChanged != null)
				this.listChanged(this, new ListChangedEventArgs(ListChangedType.Reset, -1));
		}

		/// <summary>Tells the bound lists that a value of the row changed (not for a row that is being added).</summary>
		internal void NotifyItemChanged(UltraDataRow row)
		{
			int index = this.IndexOf(row);
			if (this.listChanged != null && index >= 0)
				this.listChanged(this, new ListChangedEventArgs(ListChangedType.ItemChanged, index));
		}

		public void SetCount(int count)
		{
			this.SetCount(count, false);
		}

		/// <summary>
		/// Adds rows up to or removes rows down to count (kept rows stay as they are); each new row
		/// raises InitializeDataRow once all new rows exist. With notifyBoundControls bound lists
		/// get a reset, so that they read the rows again even when the count stayed.
		/// </summary>
		public void SetCount(int count, bool notifyBoundControls)
		{
			int oldCount = this.rows.Count;
			if (count < oldCount)
				this.rows.RemoveRange(count, oldCount - count);
			for (int i = oldCount; i < count; i++)
				this.rows.Add(new UltraDataRow(this));
			for (int i = oldCount; i < count; i++)
				this.Band.DataSource.OnInitializeDataRow(this.rows[i]);
			if (notifyBoundControls && this.listChanged != null)
				this.listChanged(this, new ListChangedEventArgs(ListChangedType.Reset, -1));
		}

		/// <summary>Adds an empty row; bound lists are told of it.</summary>
		public UltraDataRow Add()
		{
			UltraDataRow row = new UltraDataRow(this);
			this.rows.Add(row);
			if (this.listChanged != null)
				this.listChanged(this, new ListChangedEventArgs(ListChangedType.ItemAdded, this.rows.Count - 1));
			return row;
		}

		/// <summary>Adds a row holding the given values in column order (a null leaves the cell unset, so CellDataRequested gives it); bound lists are told of it.</summary>
		public UltraDataRow Add(params object[] cellValues)
		{
			// The row joins the collection once its values are set, so no bound list is told of each value.
			UltraDataRow row = new UltraDataRow((UltraDataRowsCollection)null);
			for (int i = 0; i < cellValues.Length; i++)
				if (cellValues[i] != null)
					row[this.Band.Columns[i]] = cellValues[i];
			row.ParentCollection = this;
			this.rows.Add(row);
			if (this.listChanged != null)
				this.listChanged(this, new ListChangedEventArgs(ListChangedType.ItemAdded, this.rows.Count - 1));
			return row;
		}

		/// <summary>Adds rows the designer made (UltraDataRow(columnKeysAndValues)); bound lists get a reset.</summary>
		public void AddRange(object[] rows)
		{
			foreach (UltraDataRow row in rows)
			{
				row.ParentCollection = this;
				this.rows.Add(row);
			}
			if (this.listChanged != null)
				this.listChanged(this, new ListChangedEventArgs(ListChangedType.Reset, -1));
		}

		/// <summary>Removes the row (a bound grid's Delete) unless the data source's RowDeleting handler cancels; bound lists are told of it.</summary>
		internal void Remove(UltraDataRow row)
		{
			int index = this.IndexOf(row);
			if (index < 0 || this.Band.DataSource.OnRowDeleting(row).Cancel)
				return;
			this.rows.RemoveAt(index);
			if (this.listChanged != null)
				this.listChanged(this, new ListChangedEventArgs(ListChangedType.ItemDeleted, index));
		}

		/// <summary>Removes all rows; bound lists get a reset.</summary>
		public void Clear()
		{
			this.rows.Clear();
			if (this.listChanged != null)
				this.listChanged(this, new ListChangedEventArgs(ListChangedType.Reset, -1));
		}

		/// <summary>The row's position, from the position it was last found at (all rows are numbered again where that no longer holds).</summary>
		internal int IndexOf(UltraDataRow row)
		{
			if (row == null)
				return -1;
			if (row.IndexHint < 0 || row.IndexHint >= this.rows.Count || this.rows[row.IndexHint] != row)
				for (int i = 0; i < this.rows.Count; i++)
					this.rows[i].IndexHint = i;
			return row.IndexHint >= 0 && row.IndexHint < this.rows.Count && this.rows[row.IndexHint] == row ? row.IndexHint : -1;
		}

		public IEnumerator<UltraDataRow> GetEnumerator()
		{
			return this.rows.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		// ITypedList: the fields of a row are the band's columns, then one list per child band.
		PropertyDescriptorCollection ITypedList.GetItemProperties(PropertyDescriptor[] listAccessors)
		{
			UltraDataBand band = this.Band;
			if (listAccessors != null)
				foreach (PropertyDescriptor accessor in listAccessors)
					band = band.ChildBands[accessor.Name];
			List<PropertyDescriptor> properties = new List<PropertyDescriptor>();
			foreach (UltraDataColumn column in band.Columns)
				properties.Add(new UltraDataColumnPropertyDescriptor(column));
			foreach (UltraDataBand child in band.ChildBands)
				properties.Add(new UltraDataBandPropertyDescriptor(child));
			return new PropertyDescriptorCollection(properties.ToArray());
		}

		string ITypedList.GetListName(PropertyDescriptor[] listAccessors)
		{
			return this.Band.Key;
		}

		// IBindingList / IList: rows come and go through SetCount and Add; a bound grid's add row adds one through AddNew.
		event ListChangedEventHandler IBindingList.ListChanged
		{
			add { this.listChanged += value; }
			remove { this.listChanged -= value; }
		}

		bool IBindingList.AllowNew { get { return this.Band.DataSource.AllowAdd && !this.Band.DataSource.ReadOnly; } }
		bool IBindingList.AllowEdit { get { return true; } }
		bool IBindingList.AllowRemove { get { return false; } }
		bool IBindingList.SupportsChangeNotification { get { return true; } }
		bool IBindingList.SupportsSearching { get { return false; } }
		bool IBindingList.SupportsSorting { get { return false; } }
		bool IBindingList.IsSorted { get { return false; } }
		PropertyDescriptor IBindingList.SortProperty { get { return null; } }
		ListSortDirection IBindingList.SortDirection { get { return ListSortDirection.Ascending; } }
		/// <summary>Adds an empty row where the data source's RowAdding handler puts it (at the end unless it says otherwise; null when it cancels); bound lists are told of it.</summary>
		object IBindingList.AddNew()
		{
			RowAddingEventArgs e = this.Band.DataSource.OnRowAdding(this.rows.Count);
			if (e.Cancel)
				return null;
			UltraDataRow row = new UltraDataRow(this);
			int index = Math.Max(0, Math.Min(this.rows.Count, e.Index));
			this.rows.Insert(index, row);
			if (this.listChanged != null)
				this.listChanged(this, new ListChangedEventArgs(ListChangedType.ItemAdded, index));
			return row;
		}
		void IBindingList.AddIndex(PropertyDescriptor property) { }
		void IBindingList.ApplySort(PropertyDescriptor property, ListSortDirection direction) { throw new NotSupportedException(); }
		int IBindingList.Find(PropertyDescriptor property, object key) { throw new NotSupportedException(); }
		void IBindingList.RemoveIndex(PropertyDescriptor property) { }
		void IBindingList.RemoveSort() { throw new NotSupportedException(); }

		bool IList.IsFixedSize { get { return true; } }
		bool IList.IsReadOnly { get { return true; } }
		object IList.this[int index] { get { return this.rows[index]; } set { throw new NotSupportedException(); } }
		int IList.Add(object value) { throw new NotSupportedException(); }
		void IList.Clear() { throw new NotSupportedException(); }
		bool IList.Contains(object value) { return this.rows.Contains(value as UltraDataRow); }
		int IList.IndexOf(object value) { return this.IndexOf(value as UltraDataRow); }
		void IList.Insert(int index, object value) { throw new NotSupportedException(); }
		void IList.Remove(object value) { throw new NotSupportedException(); }
		void IList.RemoveAt(int index) { throw new NotSupportedException(); }
		bool ICollection.IsSynchronized { get { return false; } }
		object ICollection.SyncRoot { get { return this; } }
		void ICollection.CopyTo(Array array, int index) { ((ICollection)this.rows).CopyTo(array, index); }
	}
}
