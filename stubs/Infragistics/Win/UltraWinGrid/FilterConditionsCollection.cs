// Stand-in for the vendor control library (not its code): the conditions of a column filter.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class FilterConditionsCollection : System.Collections.CollectionBase
	{
		public int Add(FilterCondition condition)
		{
			return this.List.Add(condition);
		}

		public int Add(FilterComparisionOperator comparisionOperator, object compareValue)
		{
			return this.List.Add(new FilterCondition(comparisionOperator, compareValue));
		}

		public FilterCondition this[int index]
		{
			get { return (FilterCondition)this.List[index]; }
		}
	}
}
