// Stand-in for the vendor control library (not its code): the scales of a linear gauge.
using System.Collections.ObjectModel;

namespace Infragistics.UltraGauge.Resources
{
	public class LinearGaugeScaleCollection : Collection<LinearGaugeScale>
	{
	}
}
