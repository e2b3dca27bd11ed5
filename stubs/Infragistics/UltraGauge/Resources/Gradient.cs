// Stand-in for the vendor control library (not its code): the directions of a gradient fill.
namespace Infragistics.UltraGauge.Resources
{
	public enum Gradient
	{
		None,
		Vertical,
		Horizontal,
		ForwardDiagonal,
		BackwardDiagonal,
		Center,
		VerticalCenter
	}
}
