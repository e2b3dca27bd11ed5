// Stand-in for the vendor control library (not its code): the pivot grid's layout sizes.
using System.Drawing;

namespace Infragistics.Win.UltraWinPivotGrid.Internal
{
	internal class Metrics
	{
		internal Size CellAreaViewSize { get; set; }
	}
}
