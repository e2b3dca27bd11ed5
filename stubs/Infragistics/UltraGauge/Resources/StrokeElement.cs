// Stand-in for the vendor control library (not its code): the outline a gauge part is drawn with.
using System.Drawing;

namespace Infragistics.UltraGauge.Resources
{
	public class StrokeElement : GaugeComponent
	{
		public Color Color { get; set; }
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();
	}
}
