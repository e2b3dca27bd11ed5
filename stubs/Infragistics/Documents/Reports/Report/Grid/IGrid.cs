// Stand-in for the vendor control library (not its code): a report grid: columns and rows of cells that can span several.
namespace Infragistics.Documents.Reports.Report.Grid
{
	public interface IGrid
	{
		Width Width { get; set; }
		Height Height { get; set; }
		Background Background { get; set; }
		Borders Borders { get; set; }

		Margins Margins { get; set; }
		IGridHeader Header { get; }
		IGridFooter Footer { get; }
		IGridDivider Divider { get; }
		void ApplyPattern(GridPattern pattern);
		IGridColumn AddColumn();
		IGridRow AddRow();
	}
}
