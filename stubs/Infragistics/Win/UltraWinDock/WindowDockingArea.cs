// Stand-in for the vendor control library (not its code): a docked area of a dock manager's host, holding dockable windows.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
	public class WindowDockingArea : Panel
	{
		public UltraDockManager Owner { get; set; }
	}
}
