// Stand-in for the vendor control library (not its code): the grid's rows, one for each item of the bound list, in the order of the band's sorted columns.
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Linq;

namespace Infragistics.Win.UltraWinGrid
{
	public class RowsCollection : IEnumerable<UltraGridRow>
	{
		public FixedRowsCollection FixedRows { get { return this.fixedRows ?? (this.fixedRows = new FixedRowsCollection(this.grid)); } }
		private FixedRowsCollection fixedRows;
		private readonly UltraGrid grid;
		private readonly Dictionary<object, UltraGridRow> rows = new Dictionary<object, UltraGridRow>();

		private readonly UltraGridBand band;
		private readonly IList childList;
		private UltraGridRow filterRow;

		internal RowsCollection(UltraGrid grid)
		{
			this.grid = grid;
		}

		/// <summary>The rows of a child band under one parent row.</summary>
		internal RowsCollection(UltraGrid grid, UltraGridBand band, UltraGridRow parentRow, IList childList)
		{
			this.grid = grid;
			this.band = band;
			this.ParentRow = parentRow;
			this.childList = childList;
		}

		/// <summary>The rows of one group: the items of the band's rows (source) that have the group's value, in their order; grouped again where the band has more group-by columns.</summary>
		internal RowsCollection(UltraGridGroupByRow parentRow, RowsCollection source, IList items, int groupLevel)
		{
			this.grid = source.grid;
			this.band = source.Band;
			this.ParentRow = parentRow;
			this.childList = items;
			this.GroupSource = source;
			this.GroupLevel = groupLevel;
		}

		internal UltraGrid Grid
		{
			get { return this.grid; }
		}

		/// <summary>For the rows of a group, the band's rows collection that holds the group's rows (null otherwise).</summary>
		internal RowsCollection GroupSource { get; private set; }

		/// <summary>How many group-by columns group the rows above this collection (0 for a band's rows).</summary>
		internal int GroupLevel { get; private set; }

		/// <summary>The group-by rows this collection shows instead of its data rows (null where it is not grouped); a group's rows get theirs when made.</summary>
		internal List<UltraGridRow> GroupByRowList;
		private string groupKey;

		/// <summary>The group-by rows where the band is grouped (OutlookGroupBy view, group-by columns), made again when the grouping, the sort or the list changes.</summary>
		private List<UltraGridRow> GroupRows
		{
			get
			{
				if (this.GroupSource != null)
					return this.GroupByRowList;
				string key = UltraGridGroupByRow.GroupingKey(this);
				if (key == null && this.GroupByRowList != null)
				{
					// No longer grouped: the data rows are this collection's again.
					foreach (UltraGridRow row in this.rows.Values)
						row.ParentCollection = this;
					this.GroupByRowList = null;
				}
				if (key != null && key != this.groupKey)
				{
					List<UltraGridRow> previous = this.GroupByRowList;
					this.groupKey = key;
					this.GroupByRowList = UltraGridGroupByRow.Group(this, this, this.SortedList, 0, previous);
					UltraGridGroupByRow.Initialize(this.GroupByRowList);
				}
				this.groupKey = key;
				return this.GroupByRowList;
			}
		}

		/// <summary>The data rows, also those under group-by rows.</summary>
		internal IEnumerable<UltraGridRow> DataRows()
		{
			foreach (UltraGridRow row in this)
			{
				UltraGridGroupByRow group = row as UltraGridGroupByRow;
				if (group == null)
					yield return row;
				else
					foreach (UltraGridRow inner in group.Rows.DataRows())
						yield return inner;
			}
		}

		internal UltraGridBand Band
		{
			get { return this.band ?? this.grid.DisplayLayout.Bands[0]; }
		}

		internal UltraGridRow ParentRow { get; private set; }

		/// <summary>The grid's list for the top rows, the parent's child list otherwise.</summary>
		internal IList List
		{
			get { return this.band == null ? this.grid.List : this.childList; }
		}

		/// <summary>The column filters of these rows alone, which apply where the band filters sibling rows only.</summary>
		internal ColumnFiltersCollection SiblingColumnFilters
		{
			get { return this.siblingColumnFilters ?? (this.siblingColumnFilters = new ColumnFiltersCollection(this.Band)); }
		}

		private ColumnFiltersCollection siblingColumnFilters;

		/// <summary>The row of the band's filter cells.</summary>
		public UltraGridRow FilterRow
		{
			get { return this.filterRow ?? (this.filterRow = new UltraGridRow(this.grid, null) { ParentCollection = this }); }
		}

		/// <summary>Expands every row, with recursive also every descendant row.</summary>
		public void ExpandAll(bool recursive)
		{
			foreach (UltraGridRow row in this)
			{
				row.Expanded = true;
				if (recursive)
					foreach (RowsCollection childRows in row.ChildRowsCollections)
						childRows.ExpandAll(true);
			}
		}

		public void CollapseAll(bool recursive)
		{
			foreach (UltraGridRow row in this)
			{
				row.Expanded = false;
				if (recursive)
					foreach (RowsCollection childRows in row.ChildRowsCollections)
						childRows.CollapseAll(true);
			}
		}

		private UltraGridRow templateAddRow;

		/// <summary>The row for adding a row to this collection where its band's layout offers an add row (null otherwise).</summary>
		public UltraGridRow TemplateAddRow
		{
			get
			{
				UltraGridBand band = this.Band;
				AllowAddNew allowAddNew = band.Override.AllowAddNew != AllowAddNew.No ? band.Override.AllowAddNew : this.grid.DisplayLayout.Override.AllowAddNew;
				if (allowAddNew == AllowAddNew.No || this.List == null)
					return null;
				return this.templateAddRow ?? (this.templateAddRow = new UltraGridRow(this.grid, null) { ParentCollection = this });
			}
		}

		public int Count
		{
			get { return this.GroupRows != null ? this.GroupRows.Count : this.List == null ? 0 : this.List.Count; }
		}

		public UltraGridRow this[int index]
		{
			get { return this.GroupRows != null ? this.GroupRows[index] : this.GetRow(this.SortedList[index]); }
		}

		private List<object> sortedItems;
		private string sortedKey;

		/// <summary>The list in the order of the band's sorted columns (by their cell values, descending where their indicator says; null and empty first), or the list itself where nothing is sorted or the grid leaves sorting to the code (external sort).</summary>
		internal IList SortedList
		{
			get
			{
				IList list = this.List;
				UltraGridBand band = this.Band;
				if (list == null || band.SortedColumns.Count == 0 || this.grid == null || this.grid.SortsExternally(band) || this.GroupSource != null)
					return list;
				// The group-by columns sort by their GroupByMode's values, so the order is kept for their modes too.
				List<UltraGridColumn> groupBy = UltraGridGroupByRow.GroupByColumns(this);
				string key = band.SortedColumns.Version + "/" + this.grid.ListVersion + "/" + list.Count + "/" + string.Join(",", groupBy.Select(c => c.GroupByMode));
				if (this.sortedItems != null && key == this.sortedKey)
					return this.sortedItems;
				List<object> items = new List<object>();
				foreach (object item in list)
					items.Add(item);
				IOrderedEnumerable<object> ordered = null;
				foreach (UltraGridColumn column in band.SortedColumns)
				{
					UltraGridColumn sortColumn = column;
					GroupByMode mode = groupBy.Contains(column) ? column.GroupByMode : GroupByMode.Value;
					System.Func<object, object> value = item => UltraGridGroupByRow.SortValue(mode, this.FindRow(item).Cells[sortColumn]);
					IComparer<object> comparer = Comparer<object>.Create(CompareValues);
					bool descending = column.SortIndicator == SortIndicator.Descending;
					ordered = ordered == null
						? (descending ? items.OrderByDescending(value, comparer) : items.OrderBy(value, comparer))
						: (descending ? ordered.ThenByDescending(value, comparer) : ordered.ThenBy(value, comparer));
				}
				// Rows grouped by their first characters then keep the column's order by the full value inside their group.
				foreach (UltraGridColumn column in groupBy.Where(c => c.GroupByMode >= GroupByMode.FirstCharacter && c.GroupByMode <= GroupByMode.First4Characters))
				{
					UltraGridColumn sortColumn = column;
					System.Func<object, object> full = item => this.FindRow(item).Cells[sortColumn].Value;
					ordered = column.SortIndicator == SortIndicator.Descending ? ordered.ThenByDescending(full, Comparer<object>.Create(CompareValues)) : ordered.ThenBy(full, Comparer<object>.Create(CompareValues));
				}
				this.sortedItems = ordered.ToList();
				this.sortedKey = key;
				return this.sortedItems;
			}
		}

		/// <summary>Orders two cell values: null and empty first, values of one comparable type by their own order, others by their text.</summary>
		internal static int CompareValues(object x, object y)
		{
			bool xEmpty = x == null || x is System.DBNull, yEmpty = y == null || y is System.DBNull;
			if (xEmpty || yEmpty)
				return xEmpty == yEmpty ? 0 : xEmpty ? -1 : 1;
			if (x.GetType() == y.GetType() && x is System.IComparable)
				return ((System.IComparable)x).CompareTo(y);
			return string.Compare(x.ToString(), y.ToString(), System.StringComparison.CurrentCultureIgnoreCase);
		}

		/// <summary>The row's position in the collection's order.</summary>
		internal int IndexOf(UltraGridRow row)
		{
			if (this.GroupRows != null)
				return this.GroupRows.IndexOf(row);
			IList list = this.SortedList;
			return list == null ? -1 : list.IndexOf(row.ListObject);
		}

		internal void Reset()
		{
			this.rows.Clear();
			this.templateAddRow = null;
			this.AddRow = null;
			this.sortedItems = null;
			this.GroupByRowList = null;
			this.groupKey = null;
		}

		/// <summary>The row a first edit in the template add row added, shown in the add row's place until it is updated.</summary>
		internal UltraGridRow AddRow { get; set; }

		/// <summary>The next use of TemplateAddRow makes a new empty add row.</summary>
		internal void ResetTemplateAddRow()
		{
			this.templateAddRow = null;
		}

		public RowEnumerator GetEnumerator()
		{
			if (this.GroupRows != null)
				return new RowEnumerator(new List<UltraGridRow>(this.GroupRows).GetEnumerator());
			IList list = this.SortedList;
			List<UltraGridRow> current = new List<UltraGridRow>(list == null ? 0 : list.Count);
			if (list != null)
				foreach (object listObject in list)
					current.Add(this.GetRow(listObject));
			return new RowEnumerator(current.GetEnumerator());
		}

		IEnumerator<UltraGridRow> IEnumerable<UltraGridRow>.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		/// <summary>Adds a new item to the bound list (an IBindingList) and gives its row; null when the list can't add.</summary>
		internal UltraGridRow AddNewRow()
		{
			System.ComponentModel.IBindingList list = this.List as System.ComponentModel.IBindingList;
			if (list == null || !list.AllowNew)
				return null;
			object item = list.AddNew();
			return item == null ? null : this.GetRow(item);
		}

		/// <summary>The row of the item, now in this collection (a group's rows are the band's rows).</summary>
		private UltraGridRow GetRow(object listObject)
		{
			UltraGridRow row = (this.GroupSource ?? this).FindRow(listObject);
			row.ParentCollection = this;
			return row;
		}

		/// <summary>The row of the item (made on first use, in this collection).</summary>
		internal UltraGridRow FindRow(object listObject)
		{
			DataRowView view = listObject as DataRowView;
			object key = view != null ? view.Row : listObject;
			UltraGridRow row;
			if (!this.rows.TryGetValue(key, out row))
			{
				row = new UltraGridRow(this.grid, listObject);
				row.ParentCollection = this;
				this.rows.Add(key, row);
			}
			row.ListObject = listObject;
			return row;
		}

		/// <summary>Whether the rows are group-by rows (the band is grouped in an OutlookGroupBy view).</summary>
		public bool IsGroupByRows
		{
			get { return this.GroupRows != null; }
		}

		public SummaryValuesCollection SummaryValues { get { return this.summaryValues ?? (this.summaryValues = new SummaryValuesCollection(this)); } }
		private SummaryValuesCollection summaryValues;
		/// <summary>The rows as an array (each an UltraGridRow).</summary>
		public object[] All
		{
			get { return System.Linq.Enumerable.ToArray(System.Linq.Enumerable.Cast<object>(this)); }
		}
		/// <summary>The rows not hidden.</summary>
		public int VisibleRowCount
		{
			get { return System.Linq.Enumerable.Count(this, r => !r.HiddenResolved); }
		}
		/// <summary>The row at the position among the rows not hidden (null past either end).</summary>
		public UltraGridRow GetRowAtVisibleIndex(int visibleIndex)
		{
			System.Collections.Generic.List<UltraGridRow> visible = System.Linq.Enumerable.ToList(System.Linq.Enumerable.Where(this, r => !r.HiddenResolved));
			return visibleIndex >= 0 && visibleIndex < visible.Count ? visible[visibleIndex] : null;
		}
		/// <summary>The row that many visible rows after (or before, negative) the row (null past either end).</summary>
		public UltraGridRow GetRowAtVisibleIndexOffset(UltraGridRow row, int offset)
		{
			System.Collections.Generic.List<UltraGridRow> visible = System.Linq.Enumerable.ToList(System.Linq.Enumerable.Where(this, r => !r.HiddenResolved));
			int index = visible.IndexOf(row);
			return index < 0 || index + offset < 0 || index + offset >= visible.Count ? null : visible[index + offset];
		}
	}
}
