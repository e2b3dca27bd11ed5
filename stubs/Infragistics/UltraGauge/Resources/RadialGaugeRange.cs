// Stand-in for the vendor control library (not its code): a coloured band of a radial scale between two values, keeping what is set.
namespace Infragistics.UltraGauge.Resources
{
	public class RadialGaugeRange : GaugeRange
	{
		public double InnerExtentStart { get; set; }
		public double InnerExtentEnd { get; set; }
		public double OuterExtent { get; set; }
	}
}
