// Stand-in for the vendor control library (not its code): the LogicalOperator enumeration.
using System;

namespace Infragistics.Win
{
	public enum LogicalOperator
	{
		AND,
		OR
	}
}
