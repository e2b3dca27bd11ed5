// Stand-in for the vendor control library (not its code): settings copied onto flows.
namespace Infragistics.Documents.Reports.Report.Flow
{
	public class FlowPattern
	{
		public Background Background { get; set; }
		public Borders Borders { get; set; }
		public Paddings Paddings { get; set; } = new Paddings(0);
		public FlowColumnPattern Column { get; } = new FlowColumnPattern();
	}
}
