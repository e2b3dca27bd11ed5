// Stand-in for the vendor control library (not its code): a report grid; its content is its rows.
using System.Collections.Generic;

namespace Infragistics.Documents.Reports.Report.Grid
{
	internal class GridElement : ReportElement, IGrid
	{
		internal readonly List<GridColumnElement> Columns = new List<GridColumnElement>();

		public IGridColumn AddColumn()
		{
			GridColumnElement column = new GridColumnElement();
			this.Columns.Add(column);
			return column;
		}

		public IGridRow AddRow()
		{
			return this.Add(new GridRowElement());
		}
	}
}
