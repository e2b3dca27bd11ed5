// Stand-in for the vendor control library (not its code): a needle marker of a linear scale, keeping its shape's extents and widths.
namespace Infragistics.UltraGauge.Resources
{
	public class LinearGaugeNeedle : LinearGaugeMarker
	{
		public double StartWidth { get; set; }
		public double MidWidth { get; set; }
		public double MidExtent { get; set; }
	}
}
