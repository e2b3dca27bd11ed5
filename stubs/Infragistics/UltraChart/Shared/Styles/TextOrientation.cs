// Stand-in for the vendor control library (not its code): the direction of chart text.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum TextOrientation
	{
		Horizontal,
		VerticalLeftFacing,
		VerticalRightFacing,
		Vertical,
		Stacked,
		Custom
	}
}
