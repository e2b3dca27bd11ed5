// Stand-in for the vendor control library (not its code): a color at a position (0..1) of a gradient.
using System.Drawing;

namespace Infragistics.UltraGauge.Resources
{
	public class ColorStop
	{
		public Color Color { get; set; }
		public float Stop { get; set; }
	}
}
