// Stand-in for the vendor control library (not its code): the colours of the Office 2003 look.
using System.Drawing;

namespace Infragistics.Win
{
	/// <summary>
	/// Returns one fixed colour for each Office 2003 navigation pane and tool part.
	/// </summary>
	public static class Office2003Colors
	{
		public static Color OutlookNavPaneBorder
		{
			get { return Color.FromArgb(0, 45, 150); }
		}

		public static Color OutlookNavPaneCurrentGroupHeaderGradientLight
		{
			get { return Color.FromArgb(89, 135, 214); }
		}

		public static Color OutlookNavPaneCurrentGroupHeaderGradientDark
		{
			get { return Color.FromArgb(3, 56, 147); }
		}

		public static Color OutlookNavPaneLabelItemGradientLight
		{
			get { return Color.FromArgb(227, 239, 255); }
		}

		public static Color OutlookNavPaneLabelItemGradientDark
		{
			get { return Color.FromArgb(123, 164, 224); }
		}

		public static Color TearawayStrip
		{
			get { return Color.FromArgb(169, 199, 240); }
		}

		public static Color ToolBorder
		{
			get { return Color.FromArgb(0, 0, 128); }
		}
	}
}
