// Stand-in for the vendor control library (not its code): the shapes of a worksheet.
using System.Collections.ObjectModel;
using System.Drawing;
using Infragistics.Documents.Excel.Charts;

namespace Infragistics.Documents.Excel
{
	public class WorksheetShapeCollection : Collection<WorksheetShape>
	{
		internal Worksheet Worksheet { get; set; }

		/// <summary>Adds a chart anchored between the two cells.</summary>
		public WorksheetChart AddChart(ChartType chartType, WorksheetCell topLeftCornerCell, PointF topLeftCornerPosition, WorksheetCell bottomRightCornerCell, PointF bottomRightCornerPosition)
		{
			WorksheetChart chart = new WorksheetChart(chartType)
			{
				TopLeftCornerCell = topLeftCornerCell,
				TopLeftCornerPosition = topLeftCornerPosition,
				BottomRightCornerCell = bottomRightCornerCell,
				BottomRightCornerPosition = bottomRightCornerPosition,
				Worksheet = this.Worksheet
			};
			this.Add(chart);
			return chart;
		}
	}
}
