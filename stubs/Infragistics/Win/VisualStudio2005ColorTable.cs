// Stand-in for the vendor control library (not its code): the colours of the Visual Studio 2005 look.
using System.Drawing;

namespace Infragistics.Win
{
	public class VisualStudio2005ColorTable
	{
		private static readonly VisualStudio2005ColorTable colors = new VisualStudio2005ColorTable();

		/// <summary>The table for the current system colours.</summary>
		public static VisualStudio2005ColorTable Colors
		{
			get { return colors; }
		}

		public Color ToolbarGradientLight
		{
			get { return Color.FromArgb(250, 249, 245); }
		}

		public Color ToolbarGradientDark
		{
			get { return Color.FromArgb(192, 192, 168); }
		}

		public Color ToolboxGroupHeaderBackColor
		{
			get { return Color.FromArgb(221, 218, 203); }
		}

		public Color ToolboxItemAreaGradientLight
		{
			get { return Color.FromArgb(247, 246, 239); }
		}

		public Color ToolboxItemAreaGradientDark
		{
			get { return Color.FromArgb(226, 224, 210); }
		}

		public Color ToolBorder
		{
			get { return Color.FromArgb(127, 157, 185); }
		}
	}
}
