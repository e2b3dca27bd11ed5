// Stand-in for the vendor control library (not its code): a radial menu tool that is one colour of a palette.
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinRadialMenu
{
	[Serializable]
	public class RadialMenuColorWellTool : RadialMenuTool
	{
		public RadialMenuColorWellTool()
		{
		}

		public RadialMenuColorWellTool(Color color)
		{
			this.Color = color;
		}

		public Color Color { get; set; }
	}
}
