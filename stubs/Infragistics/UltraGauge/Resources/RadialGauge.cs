// Stand-in for the vendor control library (not its code): a round gauge of scales over a dial, keeping what is set.
namespace Infragistics.UltraGauge.Resources
{
	public class RadialGauge : Gauge
	{
		public RadialGaugeDial Dial { get; } = new RadialGaugeDial();
		public RadialGaugeScaleCollection Scales { get; } = new RadialGaugeScaleCollection();
		/// <summary>Whether the gauge keeps a square shape in its bounds.</summary>
		public bool Square { get; set; }
	}
}
