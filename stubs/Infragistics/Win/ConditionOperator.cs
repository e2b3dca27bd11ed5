// Stand-in for the vendor control library (not its code): the ConditionOperator enumeration.
using System;

namespace Infragistics.Win
{
	public enum ConditionOperator
	{
		Equals,
		NotEquals,
		LessThan,
		LessThanOrEqualTo,
		GreaterThan,
		GreaterThanOrEqualTo
	}
}
