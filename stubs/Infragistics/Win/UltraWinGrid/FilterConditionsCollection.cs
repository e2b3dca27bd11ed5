// Stand-in for the vendor control library (not its code): the conditions of a column filter.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class FilterConditionsCollection : System.Collections.CollectionBase
	{
		/// <summary>The column of the filter that holds these conditions.</summary>
		internal UltraGridColumn Column { get; set; }

		public int Add(FilterCondition condition)
		{
			condition.OwnerColumn = this.Column;
			return this.List.Add(condition);
		}

		public int Add(FilterComparisionOperator comparisionOperator, object compareValue)
		{
			return this.Add(new FilterCondition(comparisionOperator, compareValue));
		}

		public FilterCondition this[int index]
		{
			get { return (FilterCondition)this.List[index]; }
		}

		// A change of the conditions has the rows evaluate their filters again.
		protected override void OnInsertComplete(int index, object value) { UltraGridRow.FilterInputVersion++; }
		protected override void OnRemoveComplete(int index, object value) { UltraGridRow.FilterInputVersion++; }
		protected override void OnSetComplete(int index, object oldValue, object newValue) { UltraGridRow.FilterInputVersion++; }
		protected override void OnClearComplete() { UltraGridRow.FilterInputVersion++; }
	}
}
