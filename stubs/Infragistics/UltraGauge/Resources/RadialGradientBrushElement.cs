// Stand-in for the vendor control library (not its code): a brush shading from a centre colour to a surround colour.
using System.Drawing;

namespace Infragistics.UltraGauge.Resources
{
	public class RadialGradientBrushElement : RadialGradientBrushElementBase
	{
		public Color CenterColor { get; set; }
		public Color SurroundColor { get; set; }
	}
}
