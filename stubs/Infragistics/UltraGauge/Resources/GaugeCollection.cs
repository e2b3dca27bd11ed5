// Stand-in for the vendor control library (not its code): the gauges of a gauge control.
using System.Collections.ObjectModel;

namespace Infragistics.UltraGauge.Resources
{
	public class GaugeCollection : Collection<Gauge>
	{
	}
}
