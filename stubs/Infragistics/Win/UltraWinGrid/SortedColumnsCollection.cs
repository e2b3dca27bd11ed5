// Stand-in for the vendor control library (not its code): the columns a grid band is sorted or grouped by.
using System.Collections;
using System.Collections.Generic;
using System.Linq;

namespace Infragistics.Win.UltraWinGrid
{
	public class SortedColumnsCollection : IEnumerable<UltraGridColumn>
	{
		private readonly UltraGridBand band;
		private readonly List<UltraGridColumn> columns = new List<UltraGridColumn>();

		internal SortedColumnsCollection(UltraGridBand band)
		{
			this.band = band;
		}

		public int Count
		{
			get { return this.columns.Count; }
		}

		public UltraGridColumn this[int index]
		{
			get { return this.columns[index]; }
		}

		/// <summary>Adds the band's column with that key; its SortIndicator and IsGroupByColumn keep the given order and grouping. Group-by columns come before the other sorted columns (the rows sort by them first); the grid shows the change.</summary>
		public int Add(string key, bool descending, bool groupBy)
		{
			UltraGridColumn column = this.band.Columns[key];
			column.SortIndicator = descending ? SortIndicator.Descending : SortIndicator.Ascending;
			column.IsGroupByColumn = groupBy;
			this.columns.Remove(column);
			int index = groupBy ? this.columns.Count(c => c.IsGroupByColumn) : this.columns.Count;
			this.columns.Insert(index, column);
			this.Version++;
			this.InvalidateGrid();
			return index;
		}

		private void InvalidateGrid()
		{
			if (this.band.Layout != null && this.band.Layout.Grid != null)
				this.band.Layout.Grid.Invalidate();
		}

		public bool Contains(UltraGridColumn column)
		{
			return this.columns.Contains(column);
		}

		/// <summary>Adds the column with that key to the sort (no grouping).</summary>
		public int Add(string key, bool descending)
		{
			return this.Add(key, descending, false);
		}

		/// <summary>Adds the column to the sort (no grouping).</summary>
		public int Add(UltraGridColumn column, bool descending)
		{
			return this.Add(column.Key, descending, false);
		}

		/// <summary>Takes the column out of the sort; it loses its sort indicator.</summary>
		public void Remove(UltraGridColumn column)
		{
			if (this.columns.Remove(column))
				column.SortIndicator = SortIndicator.None;
			column.IsGroupByColumn = false;
			this.Version++;
			this.InvalidateGrid();
		}

		/// <summary>Counts changes of the sort, so the rows know to sort again.</summary>
		internal int Version { get; private set; }

		/// <summary>Sorts the rows again by the sorted columns.</summary>
		public void RefreshSort(bool regroup)
		{
			this.Version++;
			if (this.band.Layout != null && this.band.Layout.Grid != null)
				this.band.Layout.Grid.Invalidate();
		}

		/// <summary>Drops every sorted column; they lose their sort indicators.</summary>
		public void Clear()
		{
			List<UltraGridColumn> all = this.columns.ToList();
			this.columns.Clear();
			foreach (UltraGridColumn column in all)
				column.SortIndicator = SortIndicator.None;
			foreach (UltraGridColumn column in all)
				column.IsGroupByColumn = false;
			this.Version++;
			this.InvalidateGrid();
		}

		/// <summary>Follows a column's new sort indicator: a sorting one adds the column (last), None takes it out; the rows sort again.</summary>
		internal void Follow(UltraGridColumn column)
		{
			bool sorting = column.SortIndicator == SortIndicator.Ascending || column.SortIndicator == SortIndicator.Descending;
			if (sorting && !this.columns.Contains(column))
				this.columns.Add(column);
			else if (!sorting && !this.columns.Remove(column))
				return;
			this.Version++;
			this.InvalidateGrid();
		}

		public IEnumerator<UltraGridColumn> GetEnumerator()
		{
			return this.columns.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
		public int Add(UltraGridColumn column, bool descending, bool groupBy)
		{
			return this.Add(column.Key, descending, groupBy);
		}
	}
}
