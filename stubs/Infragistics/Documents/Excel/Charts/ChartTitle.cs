// Stand-in for the vendor control library (not its code): the title of a worksheet chart.
namespace Infragistics.Documents.Excel.Charts
{
	public class ChartTitle
	{
		public FormattedString Text { get; set; }
	}
}
