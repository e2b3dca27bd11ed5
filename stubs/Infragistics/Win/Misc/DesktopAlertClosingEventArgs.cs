// Stand-in for the vendor control library (not its code): a desktop alert window that is closing.
using System;

namespace Infragistics.Win.Misc
{
	public class DesktopAlertClosingEventArgs : EventArgs
	{
		public DesktopAlertClosingEventArgs(UltraDesktopAlertWindowInfo windowInfo)
		{
			this.WindowInfo = windowInfo;
		}

		public UltraDesktopAlertWindowInfo WindowInfo { get; private set; }
	}
}
