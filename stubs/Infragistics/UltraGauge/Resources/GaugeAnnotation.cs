// Stand-in for the vendor control library (not its code): the base of the annotations drawn over a gauge control.
namespace Infragistics.UltraGauge.Resources
{
	public abstract class GaugeAnnotation : GaugeComponent
	{
	}
}
