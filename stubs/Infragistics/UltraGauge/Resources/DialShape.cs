// Stand-in for the vendor control library (not its code): the outline of a radial gauge's dial.
namespace Infragistics.UltraGauge.Resources
{
	public enum DialShape
	{
		Circular,
		Rectangular,
		Dish,
		Pipe
	}
}
