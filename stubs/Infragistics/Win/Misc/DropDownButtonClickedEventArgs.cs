// Stand-in for the vendor control library (not its code): the drop-down button clicked in a desktop alert window.
using System;
using System.Drawing;

namespace Infragistics.Win.Misc
{
	public class DropDownButtonClickedEventArgs : EventArgs
	{
		public DropDownButtonClickedEventArgs(UltraDesktopAlertWindowInfo windowInfo, Rectangle buttonScreenRect)
		{
			this.WindowInfo = windowInfo;
			this.ButtonScreenRect = buttonScreenRect;
		}

		public UltraDesktopAlertWindowInfo WindowInfo { get; private set; }
		public Rectangle ButtonScreenRect { get; private set; }
	}
}
