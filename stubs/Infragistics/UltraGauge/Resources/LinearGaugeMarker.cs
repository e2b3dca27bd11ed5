// Stand-in for the vendor control library (not its code): the base of the markers that show a value on a linear scale.
namespace Infragistics.UltraGauge.Resources
{
	public abstract class LinearGaugeMarker : GaugeMarker
	{
		/// <summary>Where the marker starts across the scale, in percent of the gauge.</summary>
		public double InnerExtent { get; set; }
		/// <summary>Where the marker ends across the scale, in percent of the gauge.</summary>
		public double OuterExtent { get; set; }
	}
}
