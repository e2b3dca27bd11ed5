// Stand-in for the vendor control library (not its code): where a summary's value is shown.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	[Flags]
	public enum SummaryDisplayAreas
	{
		None = 0,
		Top = 1,
		Default = 2,
		TopFixed = 4,
		Bottom = 8,
		BottomFixed = 16,
		InGroupByRows = 32,
		GroupByRowsFooter = 64
	}
}
