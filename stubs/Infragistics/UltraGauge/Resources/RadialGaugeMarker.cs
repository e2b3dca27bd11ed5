// Stand-in for the vendor control library (not its code): the base of the markers of a radial scale.
namespace Infragistics.UltraGauge.Resources
{
	public abstract class RadialGaugeMarker : GaugeMarker
	{
	}
}
