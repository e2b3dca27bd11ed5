// Stand-in for the vendor control library (not its code): how the labels of a radial scale look.
using System.Drawing;

namespace Infragistics.UltraGauge.Resources
{
	public class RadialGaugeLabelAppearance : GaugeScaleLabelsAppearance
	{
		public GaugeShadow Shadow { get; } = new GaugeShadow();
		public double Extent { get; set; }
		public double SpanMaximum { get; set; }
		public string FormatString { get; set; }
	}
}
