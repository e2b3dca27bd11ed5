// Stand-in for the vendor control library (not its code): a gauge whose scales run along a straight line.
namespace Infragistics.UltraGauge.Resources
{
	public class LinearGauge : Gauge
	{
		public LinearGaugeScaleCollection Scales { get; } = new LinearGaugeScaleCollection();
		public LinearOrientation Orientation { get; set; }
	}
}
