// Stand-in for the vendor control library (not its code): the FilterComparisionOperator enumeration.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public enum FilterComparisionOperator
	{
		Equals,
		NotEquals,
		LessThan,
		LessThanOrEqualTo,
		GreaterThan,
		GreaterThanOrEqualTo,
		Like,
		Match,
		Contains,
		StartsWith,
		EndsWith,
		Custom,
		NotLike,
		DoesNotMatch,
		DoesNotStartWith,
		DoesNotEndWith,
		DoesNotContain
	}
}
