// Stand-in for the vendor control library (not its code): the kinds of worksheet chart.
namespace Infragistics.Documents.Excel.Charts
{
	public enum ChartType
	{
		Area,
		ColumnClustered,
		Line,
		Pie
	}
}
