// Stand-in for the vendor control library (not its code): a table of plain text and image cells.
namespace Infragistics.Documents.Reports.Report.QuickTable
{
	public interface IQuickTable
	{
		Background Background { get; set; }
		Borders Borders { get; set; }
		Margins Margins { get; set; }
		IQuickTableRow Divider { get; }
		void AddColumn(float width);
		IQuickTableRow AddRow();
	}
}
