// Stand-in for the vendor control library (not its code): the needle of a radial scale, keeping what is set.
namespace Infragistics.UltraGauge.Resources
{
	public class RadialGaugeNeedle : RadialGaugeMarker
	{
		public RadialGaugeNeedleAnchor Anchor { get; } = new RadialGaugeNeedleAnchor();
		public RadialGaugeNeedleAnchor BackAnchor { get; } = new RadialGaugeNeedleAnchor();
		public double StartExtent { get; set; }
		public double MidExtent { get; set; }
		public double EndExtent { get; set; }
		public double StartWidth { get; set; }
		public double MidWidth { get; set; }
		public double EndWidth { get; set; }
	}
}
