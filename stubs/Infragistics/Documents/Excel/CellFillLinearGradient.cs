// Stand-in for the vendor control library (not its code): a cell fill of a linear gradient.
namespace Infragistics.Documents.Excel
{
	public class CellFillLinearGradient : CellFill
	{
		public double Angle { get; internal set; }
		public WorkbookColorInfo Color1 { get; internal set; }
		public WorkbookColorInfo Color2 { get; internal set; }
	}
}
