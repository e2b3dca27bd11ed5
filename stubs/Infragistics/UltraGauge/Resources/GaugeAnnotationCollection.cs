// Stand-in for the vendor control library (not its code): the annotations of a gauge control.
using System.Collections.ObjectModel;

namespace Infragistics.UltraGauge.Resources
{
	public class GaugeAnnotationCollection : Collection<GaugeAnnotation>
	{
	}
}
