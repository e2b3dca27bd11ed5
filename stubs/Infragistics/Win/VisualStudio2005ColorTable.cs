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
	}
}
