// Stand-in for the vendor control library (not its code): a link clicked in a desktop alert window.
using System;

namespace Infragistics.Win.Misc
{
	public class DesktopAlertLinkClickedEventArgs : EventArgs
	{
		public DesktopAlertLinkClickedEventArgs(UltraDesktopAlertWindowInfo windowInfo, DesktopAlertLinkType linkType)
		{
			this.WindowInfo = windowInfo;
			this.LinkType = linkType;
		}

		public UltraDesktopAlertWindowInfo WindowInfo { get; private set; }
		public DesktopAlertLinkType LinkType { get; private set; }

		/// <summary>The link label's arguments (whether the link is opened).</summary>
		public Infragistics.Win.FormattedLinkLabel.LinkClickedEventArgs LinkClickedArgs { get; set; }

		/// <summary>Whether the window closes after the click.</summary>
		public bool CloseWindow { get; set; } = true;
	}
}
