// Stand-in for the vendor control library (not its code): the markers of a radial scale.
using System.Collections.ObjectModel;

namespace Infragistics.UltraGauge.Resources
{
	public class RadialGaugeMarkerCollection : Collection<RadialGaugeMarker>
	{
	}
}
