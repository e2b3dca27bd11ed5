// Stand-in for the vendor control library (not its code): a cell fill of a rectangular gradient.
namespace Infragistics.Documents.Excel
{
	public class CellFillRectangularGradient : CellFill
	{
		public double Left { get; internal set; }
		public double Top { get; internal set; }
		public double Right { get; internal set; }
		public double Bottom { get; internal set; }
		public WorkbookColorInfo Color1 { get; internal set; }
		public WorkbookColorInfo Color2 { get; internal set; }
	}
}
