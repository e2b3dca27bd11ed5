// Stand-in for the vendor control library (not its code): what column auto sizing measures.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	[Flags]
	public enum AutoResizeColumnWidthOptions
	{
		None = 0,
		IncludeHeader = 1,
		IncludeCells = 2,
		IncludeSummaryRows = 4,
		All = IncludeHeader | IncludeCells | IncludeSummaryRows,
	}
}
