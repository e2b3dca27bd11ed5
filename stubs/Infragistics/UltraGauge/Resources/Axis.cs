// Stand-in for the vendor control library (not its code): the base of the value ranges of a gauge scale.
namespace Infragistics.UltraGauge.Resources
{
	public abstract class Axis : GaugeComponent
	{
	}
}
