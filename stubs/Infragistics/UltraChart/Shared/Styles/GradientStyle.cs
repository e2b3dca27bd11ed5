// Stand-in for the vendor control library (not its code): gradient directions of a chart paint element.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum GradientStyle
	{
		Horizontal,
		Vertical,
		ForwardDiagonal,
		BackwardDiagonal,
		DiagonalRight,
		Diagonal_Right,
		Elliptical,
		HorizontalCenter,
	}
}
