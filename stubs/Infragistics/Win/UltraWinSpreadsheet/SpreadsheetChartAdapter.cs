// Stand-in for the vendor control library (not its code): lets the spreadsheet show a workbook's charts (the stand-in spreadsheet draws none).
namespace Infragistics.Win.UltraWinSpreadsheet
{
	public class SpreadsheetChartAdapter
	{
	}
}
