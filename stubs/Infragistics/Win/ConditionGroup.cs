// Stand-in for the vendor control library (not its code): a group of conditions joined by one operator.
using System;
using System.Collections.Generic;

namespace Infragistics.Win
{
	public class ConditionGroup : ICondition
	{
		private readonly List<ICondition> conditions = new List<ICondition>();

		public void Add(ICondition condition)
		{
			this.conditions.Add(condition);
		}

		public LogicalOperator CombineOperator { get; set; }

		/// <summary>Met where all its conditions are (AND), or any of them (OR).</summary>
		public bool MeetsCondition(object value)
		{
			return this.CombineOperator == LogicalOperator.OR ? this.conditions.Exists(c => c.MeetsCondition(value)) : this.conditions.TrueForAll(c => c.MeetsCondition(value));
		}
	}
}
