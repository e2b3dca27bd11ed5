// Stand-in for the vendor control library (not its code): the header of a report table.
namespace Infragistics.Documents.Reports.Report.Table
{
	public interface ITableHeader
	{
		/// <summary>Shown again where the table goes on to a new page.</summary>
		bool Repeat { get; set; }
		Height Height { get; set; }

		ITableCell AddCell();
	}
}
