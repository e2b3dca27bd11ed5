// Stand-in for the vendor control library (not its code): the operand of an "in" filter: the values a cell may hold.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	/// <summary>A value matches when its text equals one of the items' texts (plain: ordinal comparison).</summary>
	internal class InOperand
	{
		private readonly List<string> items = new List<string>();

		public InOperand(IEnumerable items)
		{
			if (items != null)
				foreach (object item in items)
					this.items.Add(item == null ? null : item.ToString());
		}

		public bool IsMatch(object value, FilterCondition filterCondition)
		{
			return this.items.Contains(value == null ? null : value.ToString());
		}
	}
}
