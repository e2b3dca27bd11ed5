// Stand-in for the vendor control library (not its code): the labels of a linear gauge scale.
using System.Drawing;

namespace Infragistics.UltraGauge.Resources
{
	public class LinearGaugeLabelAppearance : GaugeScaleLabelsAppearance
	{
		public double Extent { get; set; }
		public GaugeShadow Shadow { get; } = new GaugeShadow();
		public LinearTickmarkZPosition ZPosition { get; set; }
	}
}
