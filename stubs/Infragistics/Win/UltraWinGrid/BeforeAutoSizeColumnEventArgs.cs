// Stand-in for the vendor control library (not its code): data for the grid's BeforeAutoSizeColumn event.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class BeforeAutoSizeColumnEventArgs : CancelEventArgs
	{
	}
}
