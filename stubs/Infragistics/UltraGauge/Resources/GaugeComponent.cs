// Stand-in for the vendor control library (not its code): the base of the parts of a gauge (gauges, scales, markers, brushes).
namespace Infragistics.UltraGauge.Resources
{
	public abstract class GaugeComponent
	{
	}
}
