// Stand-in for the vendor control library (not its code): the RowArea enumeration.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public enum RowArea
	{
		RowSelectorArea,
		CellArea,
		PreviewArea
	}
}
