// Stand-in for the vendor control library (not its code): a column of a worksheet table, with its sort condition and filter.
using Infragistics.Documents.Excel.Filtering;
using Infragistics.Documents.Excel.Sorting;

namespace Infragistics.Documents.Excel
{
	/// <summary>The sort condition and the filter are kept; the workbook writes them with the table when it is saved.</summary>
	public class WorksheetTableColumn
	{
		public WorksheetTableColumn()
		{
		}

		internal WorksheetTableColumn(WorksheetTable table, string name)
		{
			this.Table = table;
			this.Name = name;
		}

		public WorksheetTable Table { get; private set; }
		public string Name { get; set; }
		public SortCondition SortCondition { get; set; }

		/// <summary>The column's filter (null for none).</summary>
		public Filter Filter { get; private set; }

		public AverageFilter ApplyAverageFilter(AverageFilterType type)
		{
			AverageFilter filter = new AverageFilter(type);
			this.Filter = filter;
			return filter;
		}

		public YearToDateFilter ApplyYearToDateFilter()
		{
			YearToDateFilter filter = new YearToDateFilter();
			this.Filter = filter;
			return filter;
		}

		public void ClearFilter()
		{
			this.Filter = null;
		}
	}
}
