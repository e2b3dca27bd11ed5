// Stand-in for the vendor control library (not its code): the panel a control container group of an explorer bar shows.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinExplorerBar
{
	public class UltraExplorerBarContainerControl : Panel
	{
	}
}
