// Stand-in for the vendor control library (not its code): a report table: rows of cells.
namespace Infragistics.Documents.Reports.Report.Table
{
	public interface ITable
	{
		ITableHeader Header { get; }
		ITableFooter Footer { get; }
		ITableDivider Divider { get; }
		Margins Margins { get; set; }
		void ApplyPattern(TablePattern pattern);
		Width Width { get; set; }
		Height Height { get; set; }
		/// <summary>Kept on one page.</summary>
		bool KeepSolid { get; set; }
		Background Background { get; set; }
		Borders Borders { get; set; }

		ITableRow AddRow();
	}
}
