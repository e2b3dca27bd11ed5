// Stand-in for the vendor control library (not its code): the dash style of a chart line.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum LineDrawStyle
	{
		Solid,
		Dash,
		Dot,
		DashDot
	}
}
