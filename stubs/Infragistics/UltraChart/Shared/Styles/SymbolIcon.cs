// Stand-in for the vendor control library (not its code): the symbol drawn at a chart data point.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum SymbolIcon
	{
		None,
		Circle,
		Square,
		Diamond,
		Triangle,
		Cross
	}
}
