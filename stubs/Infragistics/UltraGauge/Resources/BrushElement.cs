// Stand-in for the vendor control library (not its code): the base of the fills a gauge part is drawn with.
namespace Infragistics.UltraGauge.Resources
{
	public abstract class BrushElement : GaugeComponent
	{
	}
}
