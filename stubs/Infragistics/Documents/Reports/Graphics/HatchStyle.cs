// Stand-in for the vendor control library (not its code): the line patterns of a hatch brush.
namespace Infragistics.Documents.Reports.Graphics
{
	public enum HatchStyle
	{
		Horizontal,
		BackwardDiagonal,
		Cross,
		DiagonalCross,
		DiagonalBrick
	}
}
