// Stand-in for the vendor control library (not its code): the column filters of a band, one for each of its columns (made on first use).
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class ColumnFiltersCollection
	{
		private readonly UltraGridBand band;
		private readonly Dictionary<UltraGridColumn, ColumnFilter> filters = new Dictionary<UltraGridColumn, ColumnFilter>();

		internal ColumnFiltersCollection(UltraGridBand band)
		{
			this.band = band;
		}

		public ColumnFilter this[UltraGridColumn column]
		{
			get
			{
				ColumnFilter filter;
				if (!this.filters.TryGetValue(column, out filter))
					this.filters.Add(column, filter = new ColumnFilter(column, FilterLogicalOperator.And));
				return filter;
			}
		}

		/// <summary>Drops every condition of every column's filter.</summary>
		public void ClearAllFilters()
		{
			foreach (ColumnFilter filter in this.filters.Values)
				filter.FilterConditions.Clear();
		}

		/// <summary>The filter of each column of the band.</summary>
		public object[] All
		{
			get
			{
				var all = new List<object>();
				foreach (UltraGridColumn column in this.band.Columns)
					all.Add(this[column]);
				return all.ToArray();
			}
		}

		/// <summary>How the filters of different columns combine (a change shows at once).</summary>
		public FilterLogicalOperator LogicalOperator
		{
			get { return this.logicalOperator; }
			set
			{
				this.logicalOperator = value;
				UltraGridRow.FilterInputVersion++;
				if (this.band.Layout != null && this.band.Layout.Grid != null)
					this.band.Layout.Grid.Invalidate();
			}
		}

		private FilterLogicalOperator logicalOperator;

		/// <summary>Whether the row passes the column filters that have conditions (all of them for And, one for Or).</summary>
		internal bool MeetsCriteria(UltraGridRow row)
		{
			bool any = false;
			foreach (ColumnFilter filter in this.filters.Values)
			{
				if (filter.FilterConditions.Count == 0)
					continue;
				any = true;
				if (filter.MeetsCriteria(row) == (this.LogicalOperator == FilterLogicalOperator.Or))
					return this.LogicalOperator == FilterLogicalOperator.Or;
			}
			return !any || this.LogicalOperator != FilterLogicalOperator.Or;
		}

		/// <summary>The filter of the band's column at the index.</summary>
		public ColumnFilter this[int index]
		{
			get { return this[this.band.Columns[index]]; }
		}

		public ColumnFilter this[string key]
		{
			get { return this[this.band.Columns[key]]; }
		}
	}
}
