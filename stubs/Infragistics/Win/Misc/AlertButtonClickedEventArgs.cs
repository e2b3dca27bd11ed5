// Stand-in for the vendor control library (not its code): a button clicked in a desktop alert window, and whether the window closes.
using System;

namespace Infragistics.Win.Misc
{
	public class AlertButtonClickedEventArgs : EventArgs
	{
		public AlertButtonClickedEventArgs(UltraDesktopAlertWindowInfo windowInfo, UltraDesktopAlertButton button)
		{
			this.WindowInfo = windowInfo;
			this.Button = button;
			this.CloseWindow = true;
		}

		public UltraDesktopAlertWindowInfo WindowInfo { get; private set; }
		public UltraDesktopAlertButton Button { get; private set; }
		public bool CloseWindow { get; set; }
	}
}
