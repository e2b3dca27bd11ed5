// Stand-in for the vendor control library (not its code): one condition of a column filter (its column, operator and operand).
namespace Infragistics.Win.UltraWinGrid
{
	public class FilterCondition
	{
		public FilterCondition(UltraGridColumn column, object compareValue)
		{
			this.Column = column;
			this.CompareValue = compareValue;
		}

		public FilterCondition(UltraGridColumn column, FilterComparisionOperator comparisionOperator, object compareValue)
		{
			this.Column = column;
			this.ComparisionOperator = comparisionOperator;
			this.CompareValue = compareValue;
		}

		protected FilterCondition()
		{
		}

		public FilterCondition(FilterComparisionOperator comparisionOperator, object compareValue)
		{
			this.ComparisionOperator = comparisionOperator;
			this.CompareValue = compareValue;
		}

		public FilterComparisionOperator ComparisionOperator { get; set; }

		/// <summary>Whether the row passes this condition; the stand-in compares nothing, derived conditions decide.</summary>
		public virtual bool MeetsCriteria(UltraGridRow row)
		{
			return true;
		}

		public UltraGridColumn Column { get; private set; }
		public object CompareValue { get; set; }
	}
}
