// Stand-in for the vendor control library (not its code): the ranges of a radial scale.
using System.Collections.ObjectModel;

namespace Infragistics.UltraGauge.Resources
{
	public class RadialGaugeRangeCollection : Collection<RadialGaugeRange>
	{
	}
}
