// Stand-in for the vendor control library (not its code): the conditions of a column, each with the appearance its cells take when the condition is met.
using System;
using System.Collections.Generic;

namespace Infragistics.Win
{
	public class ConditionValueAppearance : IValueAppearance
	{
		private readonly List<KeyValuePair<ICondition, Appearance>> items = new List<KeyValuePair<ICondition, Appearance>>();

		public void Add(ICondition condition, Appearance appearance)
		{
			this.items.Add(new KeyValuePair<ICondition, Appearance>(condition, appearance));
		}

		public int Count
		{
			get { return this.items.Count; }
		}
	}
}
