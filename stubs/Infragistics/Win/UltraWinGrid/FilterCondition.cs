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

		public UltraGridColumn Column { get; private set; }
		public object CompareValue { get; set; }
	}
}
