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
	}
}
