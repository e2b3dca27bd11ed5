// Stand-in for the vendor control library (not its code): what a desktop alert window shows when it is opened.
using System.Drawing;
using System.IO;

namespace Infragistics.Win.Misc
{
	public class UltraDesktopAlertShowWindowInfo
	{
		public string Caption { get; set; }
		public string Text { get; set; }
		public string FooterText { get; set; }
		public Image Image { get; set; }
		public string Key { get; set; }
		public object Data { get; set; }
		public bool PinButtonVisible { get; set; }
		public ScreenPosition ScreenPosition { get; set; }
		public Point ScreenLocation { get; set; }
		public Stream Sound { get; set; }
		public DesktopAlertVisibleButtonsCollection VisibleAlertButtons { get; } = new DesktopAlertVisibleButtonsCollection();
	}
}
