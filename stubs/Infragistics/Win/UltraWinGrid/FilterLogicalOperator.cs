// Stand-in for the vendor control library (not its code): the FilterLogicalOperator enumeration.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public enum FilterLogicalOperator
	{
		And,
		Or
	}
}
