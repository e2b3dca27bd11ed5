// Stand-in for the vendor control library (not its code): the direction of a linear gauge.
namespace Infragistics.UltraGauge.Resources
{
	public enum LinearOrientation
	{
		Horizontal,
		Vertical
	}
}
