// Stand-in for the vendor control library (not its code): the axes of a gauge scale.
using System.Collections.ObjectModel;

namespace Infragistics.UltraGauge.Resources
{
	public class AxisCollection : Collection<Axis>
	{
	}
}
