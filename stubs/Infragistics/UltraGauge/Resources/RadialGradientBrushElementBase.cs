// Stand-in for the vendor control library (not its code): the base of the radial gradient brushes (centre point and focus scales).
using System.Drawing;

namespace Infragistics.UltraGauge.Resources
{
	public abstract class RadialGradientBrushElementBase : BrushElement
	{
		public PointF CenterPoint { get; set; }
		public PointF FocusScales { get; set; }
	}
}
