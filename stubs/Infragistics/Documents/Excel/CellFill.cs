// Stand-in for the vendor control library (not its code): the fill of a cell.
namespace Infragistics.Documents.Excel
{
	public abstract class CellFill
	{
		public static readonly CellFill NoColor = new CellFillPattern(null, null, FillPatternStyle.None);
	}
}
