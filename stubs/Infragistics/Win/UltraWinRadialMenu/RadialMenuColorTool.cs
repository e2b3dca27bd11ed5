// Stand-in for the vendor control library (not its code): a radial menu tool that shows a colour (picked from its colour well child tools).
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinRadialMenu
{
	[Serializable]
	public class RadialMenuColorTool : RadialMenuTool
	{
		public RadialMenuColorTool()
		{
		}

		public RadialMenuColorTool(string key, Color color) : base(key)
		{
			this.Color = color;
		}

		public Color Color { get; set; }
	}
}
