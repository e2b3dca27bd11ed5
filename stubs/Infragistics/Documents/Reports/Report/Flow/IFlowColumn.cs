// Stand-in for the vendor control library (not its code): a column of a flow.
namespace Infragistics.Documents.Reports.Report.Flow
{
	public interface IFlowColumn
	{
		Width Width { get; set; }
		Borders Borders { get; set; }
		Paddings Paddings { get; set; }
	}
}
