// Stand-in for the vendor control library (not its code): settings copied onto the columns of a flow.
namespace Infragistics.Documents.Reports.Report.Flow
{
	public class FlowColumnPattern
	{
		public Paddings Paddings { get; set; } = new Paddings(0);
	}
}
