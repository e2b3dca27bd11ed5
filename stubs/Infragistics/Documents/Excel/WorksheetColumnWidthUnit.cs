// Stand-in for the vendor control library (not its code): the unit a column width is given in.
namespace Infragistics.Documents.Excel
{
	public enum WorksheetColumnWidthUnit
	{
		Pixel,
	}
}
