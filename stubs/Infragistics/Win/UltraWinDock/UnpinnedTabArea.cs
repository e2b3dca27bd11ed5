// Stand-in for the vendor control library (not its code): the strip along a host edge that shows the tabs of unpinned panes.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
	public class UnpinnedTabArea : Control
	{
		public UltraDockManager Owner { get; set; }
	}
}
