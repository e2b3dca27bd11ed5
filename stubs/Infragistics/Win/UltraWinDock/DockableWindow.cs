// Stand-in for the vendor control library (not its code): the window of a docked pane, holding the pane's control.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
	public class DockableWindow : Panel
	{
		public UltraDockManager Owner { get; set; }
	}
}
