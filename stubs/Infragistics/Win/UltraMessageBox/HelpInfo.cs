// Stand-in for the vendor control library (not its code): the help a message box's Help button opens (kept).
using System.Windows.Forms;

namespace Infragistics.Win.UltraMessageBox
{
	public class HelpInfo
	{
		public HelpInfo(string helpFilePath, HelpNavigator navigator)
		{
			this.HelpFilePath = helpFilePath;
			this.Navigator = navigator;
		}

		public string HelpFilePath { get; set; }
		public HelpNavigator Navigator { get; set; }
	}
}
