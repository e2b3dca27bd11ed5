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

		/// <summary>The conditions with their appearances, in the order added.</summary>
		internal IEnumerable<KeyValuePair<ICondition, Appearance>> Items
		{
			get { return this.items; }
		}

		/// <summary>The appearance a cell of the value takes: each colour from the first condition met whose appearance sets it; null where no condition is met.</summary>
		internal Appearance GetAppearance(object value)
		{
			Appearance resolved = null;
			foreach (KeyValuePair<ICondition, Appearance> item in this.items)
			{
				if (item.Value == null || item.Key == null || !item.Key.MeetsCondition(value))
					continue;
				resolved = resolved ?? new Appearance();
				if (resolved.ForeColor.IsEmpty)
					resolved.ForeColor = item.Value.ForeColor;
				if (resolved.BackColor.IsEmpty)
					resolved.BackColor = item.Value.BackColor;
			}
			return resolved;
		}
	}
}
