// Stand-in for the vendor control library (not its code): an open desktop alert window: what it shows and where.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
	public class UltraDesktopAlertWindowInfo
	{
		internal UltraDesktopAlertWindowInfo(UltraDesktopAlertShowWindowInfo showInfo, Rectangle bounds)
		{
			this.Caption = showInfo.Caption;
			this.Text = showInfo.Text;
			this.FooterText = showInfo.FooterText;
			this.Image = showInfo.Image;
			this.Key = showInfo.Key;
			this.Data = showInfo.Data;
			this.Bounds = bounds;
			this.VisibleAlertButtons = showInfo.VisibleAlertButtons;
		}

		public string Caption { get; private set; }
		public string Text { get; private set; }
		public string FooterText { get; private set; }
		public Image Image { get; private set; }
		public string Key { get; private set; }
		public object Data { get; private set; }
		public Rectangle Bounds { get; private set; }
		public DesktopAlertVisibleButtonsCollection VisibleAlertButtons { get; private set; }

		/// <summary>The window on screen (a plain top-most form).</summary>
		public Control DesktopAlertWindow { get; internal set; }
	}
}
