// Stand-in for the vendor control library (not its code): how cell references are written in formulas (R1C1 or A1).
namespace Infragistics.Documents.Excel
{
	public enum CellReferenceMode
	{
		R1C1,
		A1
	}
}
