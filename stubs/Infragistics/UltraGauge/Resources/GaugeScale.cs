// Stand-in for the vendor control library (not its code): the base of the scales of a gauge (their axes).
namespace Infragistics.UltraGauge.Resources
{
	public abstract class GaugeScale : GaugeComponent
	{
		public AxisCollection Axes { get; } = new AxisCollection();
	}
}
