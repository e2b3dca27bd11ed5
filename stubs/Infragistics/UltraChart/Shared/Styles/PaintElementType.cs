// Stand-in for the vendor control library (not its code): how a paint element fills a surface.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum PaintElementType
	{
		None,
		Gradient,
		CylinderBrightnessGradient,
		Hatch
	}
}
