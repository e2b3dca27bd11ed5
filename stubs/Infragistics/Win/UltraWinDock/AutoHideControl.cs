// Stand-in for the vendor control library (not its code): the control that slides out an unpinned pane (the dock manager places it beside the pane's tab area).
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
	public class AutoHideControl : Control
	{
		public UltraDockManager Owner { get; set; }
	}
}
