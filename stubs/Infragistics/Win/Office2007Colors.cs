// Stand-in for the vendor control library (not its code): the colours of the Office 2007 look (the blue scheme's; the stand-in keeps one set).
using System.Drawing;

namespace Infragistics.Win
{
	public class Office2007Colors
	{
		internal Office2007Colors()
		{
		}

		public Color OutlookNavPaneCurrentGroupHeaderGradientLight
		{
			get { return Color.FromArgb(227, 239, 255); }
		}

		public Color OutlookNavPaneCurrentGroupHeaderGradientDark
		{
			get { return Color.FromArgb(175, 210, 255); }
		}

		public Color OutlookNavPaneCurrentGroupHeaderForecolor
		{
			get { return Color.FromArgb(21, 66, 139); }
		}
	}
}
