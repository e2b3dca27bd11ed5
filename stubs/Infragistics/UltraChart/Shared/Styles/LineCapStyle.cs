// Stand-in for the vendor control library (not its code): the shape of a chart line end.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum LineCapStyle
	{
		Flat,
		Square,
		Triangle,
		NoAnchor,
		ArrowAnchor,
		RoundAnchor
	}
}
