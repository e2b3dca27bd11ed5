// Stand-in for the vendor control library (not its code): the unit of a gauge margin.
namespace Infragistics.UltraGauge.Resources
{
	public enum Measure
	{
		Percent,
		Pixels,
		Pixel
	}
}
