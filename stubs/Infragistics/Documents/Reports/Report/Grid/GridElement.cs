// Stand-in for the vendor control library (not its code): a report grid; its content is its rows.
using System.Collections.Generic;

namespace Infragistics.Documents.Reports.Report.Grid
{
	internal class GridElement : ReportElement, IGrid
	{
		internal readonly List<GridColumnElement> Columns = new List<GridColumnElement>();

		private readonly GridHeaderElement header = new GridHeaderElement(), footer = new GridHeaderElement(), divider = new GridHeaderElement();

		/// <summary>The rows written: the header's, the grid's, the footer's.</summary>
		internal List<ReportElement> WrittenRows
		{
			get
			{
				List<ReportElement> rows = new List<ReportElement>();
				if (this.header.Items.Count > 0)
					rows.Add(this.header);
				rows.AddRange(this.Items);
				if (this.footer.Items.Count > 0)
					rows.Add(this.footer);
				return rows;
			}
		}

		public IGridHeader Header
		{
			get { return this.header; }
		}

		public IGridFooter Footer
		{
			get { return this.footer; }
		}

		public IGridDivider Divider
		{
			get { return this.divider; }
		}

		public void ApplyPattern(GridPattern pattern)
		{
			this.Background = pattern.Background;
			this.Borders = pattern.Borders;
		}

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
