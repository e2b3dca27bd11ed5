// Stand-in for the vendor control library (not its code): a cell fill of a rectangular gradient.
namespace Infragistics.Documents.Excel
{
	public class CellFillRectangularGradient : CellFill
	{
	}
}
