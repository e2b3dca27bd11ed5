// Stand-in for the vendor control library (not its code): the filter of one column: its conditions and how they combine.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class ColumnFilter
	{
		public ColumnFilter(UltraGridColumn column, FilterLogicalOperator logicalOperator)
		{
			this.Column = column;
			// A new filter has no conditions yet, so no row's filter result changes.
			this.logicalOperator = logicalOperator;
			this.FilterConditions.Column = column;
		}

		/// <summary>Whether the row passes the conditions (all of them for And, one for Or; no conditions pass every row).</summary>
		internal bool MeetsCriteria(UltraGridRow row)
		{
			if (this.FilterConditions.Count == 0)
				return true;
			foreach (FilterCondition condition in this.FilterConditions)
				if (condition.MeetsCriteria(row) == (this.LogicalOperator == FilterLogicalOperator.Or))
					return this.LogicalOperator == FilterLogicalOperator.Or;
			return this.LogicalOperator != FilterLogicalOperator.Or;
		}

		/// <summary>The operator the filter row cell applies, where the user picked one from its operator drop-down.</summary>
		internal FilterComparisionOperator? FilterRowOperator { get; set; }

		/// <summary>The text typed in the filter row cell that its evaluation trigger has not applied yet (null when none).</summary>
		internal string PendingOperandText { get; set; }

		public UltraGridColumn Column { get; private set; }
		public FilterLogicalOperator LogicalOperator
		{
			get { return this.logicalOperator; }
			set { this.logicalOperator = value; UltraGridRow.FilterInputVersion++; }
		}

		private FilterLogicalOperator logicalOperator;
		public FilterConditionsCollection FilterConditions { get; } = new FilterConditionsCollection();
	}
}
