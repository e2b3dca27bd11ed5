// Stand-in for the vendor control library (not its code): system metrics scaled for a control's display.
using System.Windows.Forms;

namespace Infragistics.Win
{
	public static class ScaledSystemInformation
	{
		public static int GetHorizontalScrollBarHeight(Control control)
		{
			return SystemInformation.HorizontalScrollBarHeight;
		}
	}
}
