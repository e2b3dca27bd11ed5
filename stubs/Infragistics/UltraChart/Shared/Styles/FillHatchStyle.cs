// Stand-in for the vendor control library (not its code): hatch patterns of a chart paint element.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum FillHatchStyle
	{
		SmallConfetti,
		LargeCheckerBoard
	}
}
