// Stand-in for the vendor control library (not its code): the dash pattern of a pen.
namespace Infragistics.Documents.Reports.Graphics
{
	public enum DashStyle
	{
		Solid,
		Dash,
		Dot,
		DashDot,
		DashDotDot
	}
}
