// Stand-in for the vendor control library (not its code): a condition that is always met.
using System;

namespace Infragistics.Win
{
	public class TrueCondition : ICondition
	{
		public bool MeetsCondition(object value)
		{
			return true;
		}
	}
}
