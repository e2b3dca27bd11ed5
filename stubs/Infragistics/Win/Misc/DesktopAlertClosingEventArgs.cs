// Stand-in for the vendor control library (not its code): a desktop alert window that is closing.
using System;

namespace Infragistics.Win.Misc
{
	public class DesktopAlertClosingEventArgs : System.ComponentModel.CancelEventArgs
	{
		public DesktopAlertClosingEventArgs(UltraDesktopAlertWindowInfo windowInfo)
			: this(windowInfo, DesktopAlertCloseReason.ClosedInCode)
		{
		}

		public DesktopAlertClosingEventArgs(UltraDesktopAlertWindowInfo windowInfo, DesktopAlertCloseReason closeReason)
		{
			this.WindowInfo = windowInfo;
			this.CloseReason = closeReason;
		}

		/// <summary>Why the window closes.</summary>
		public DesktopAlertCloseReason CloseReason { get; private set; }

		public UltraDesktopAlertWindowInfo WindowInfo { get; private set; }
	}
}
