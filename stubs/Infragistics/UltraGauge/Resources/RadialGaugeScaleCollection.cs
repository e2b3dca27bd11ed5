// Stand-in for the vendor control library (not its code): the scales of a radial gauge.
using System.Collections.ObjectModel;

namespace Infragistics.UltraGauge.Resources
{
	public class RadialGaugeScaleCollection : Collection<RadialGaugeScale>
	{
	}
}
