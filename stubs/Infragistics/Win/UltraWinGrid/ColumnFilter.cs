// Stand-in for the vendor control library (not its code): the filter of one column: its conditions and how they combine.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class ColumnFilter
	{
		public ColumnFilter(UltraGridColumn column, FilterLogicalOperator logicalOperator)
		{
			this.Column = column;
			this.LogicalOperator = logicalOperator;
		}

		public UltraGridColumn Column { get; private set; }
		public FilterLogicalOperator LogicalOperator { get; set; }
		public FilterConditionsCollection FilterConditions { get; } = new FilterConditionsCollection();
	}
}
