// Stand-in for the vendor control library (not its code): a column's value limits (the rest of the grid is in UltraGrid.cs).
// A value entered in a cell below the column's MinValue, not above its MinValueExclusive, above its MaxValue, or refused by an
// enforced XSD schema (UltraGrid.Xsd.cs) is refused:
// the grid raises its data error (Error, then its message) and the cell keeps its value.
using System;
using System.Globalization;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private bool WithinValueLimits(UltraGridColumn column, object value)
		{
			string refusal = null;
			if (value is IComparable && !(value is string))
			{
				if (CompareToLimit(value, column.MinValue) < 0)
					refusal = string.Format(CultureInfo.CurrentCulture, "{0}: {1} is less than the minimum, {2}.", column.Key, value, column.MinValue);
				else if (CompareToLimit(value, column.MinValueExclusive) <= 0)
					refusal = string.Format(CultureInfo.CurrentCulture, "{0}: {1} is not more than {2}.", column.Key, value, column.MinValueExclusive);
				else if (CompareToLimit(value, column.MaxValue) > 0)
					refusal = string.Format(CultureInfo.CurrentCulture, "{0}: {1} is more than the maximum, {2}.", column.Key, value, column.MaxValue);
			}
			if (refusal == null)
				refusal = this.XsdRefusal(column, value);
			if (refusal == null)
				return true;
			this.OnDataError(new ArgumentException(refusal));
			return false;
		}

		/// <summary>The value compared to the limit taken as the value's type (null where there is no limit or it can't be compared).</summary>
		private static int? CompareToLimit(object value, object limit)
		{
			return OperatorCondition.Compare(value, limit, value.GetType());
		}
	}
}
