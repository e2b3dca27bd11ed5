// Stand-in for the vendor control library (not its code): the SummaryType enumeration.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public enum SummaryType
	{
		Average,
		Sum,
		Minimum,
		Maximum,
		Count,
		Formula,
		Custom
	}
}
