// Stand-in for the vendor control library (not its code): the areas that may be selected while another area holds a selection.
using System;

namespace Infragistics.Win.UltraWinPivotGrid
{
	[Flags]
	public enum AllowDisparateSelection
	{
		Rows = 1,
		Columns = 2,
		Cells = 4,
		All = Rows | Columns | Cells,
	}
}
