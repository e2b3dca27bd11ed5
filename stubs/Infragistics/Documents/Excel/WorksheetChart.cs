// Stand-in for the vendor control library (not its code): a chart shape on a worksheet, drawn from a range of its cells.
using Infragistics.Documents.Excel.Charts;

namespace Infragistics.Documents.Excel
{
	public class WorksheetChart : WorksheetShape
	{
		internal WorksheetChart(ChartType chartType)
		{
			this.ChartType = chartType;
		}

		public ChartType ChartType { get; set; }
		public ChartTitle ChartTitle { get; set; }

		/// <summary>The A1 range the series are read from, as set by SetSourceData.</summary>
		public string SourceData { get; private set; }

		/// <summary>Whether the series run along the rows instead of the columns of the source range.</summary>
		public bool SeriesInRows { get; private set; }

		public void SetSourceData(string dataRange, bool switchRowColumn)
		{
			this.SourceData = dataRange;
			this.SeriesInRows = switchRowColumn;
		}
	}
}
