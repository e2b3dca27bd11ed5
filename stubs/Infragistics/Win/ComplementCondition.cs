// Stand-in for the vendor control library (not its code): a condition met where another is not.
using System;

namespace Infragistics.Win
{
	public class ComplementCondition : ICondition
	{
		public ComplementCondition(ICondition condition)
		{
			this.Condition = condition;
		}

		public ICondition Condition { get; set; }

		/// <summary>Met where its condition is not.</summary>
		public bool MeetsCondition(object value)
		{
			return this.Condition == null || !this.Condition.MeetsCondition(value);
		}
	}
}
