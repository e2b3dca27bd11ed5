// Stand-in for the vendor control library (not its code): a column of a flow.
namespace Infragistics.Documents.Reports.Report.Flow
{
	internal class FlowColumnElement : IFlowColumn
	{
		public Width Width { get; set; }
		public Borders Borders { get; set; } = new Borders();
		public Paddings Paddings { get; set; } = new Paddings(0);
	}
}
