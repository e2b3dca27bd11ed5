// Stand-in for the vendor control library (not its code): the pattern of a cell fill.
namespace Infragistics.Documents.Excel
{
	public enum FillPatternStyle
	{
		None,
		Solid,
	}
}
