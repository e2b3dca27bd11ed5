// Stand-in for the vendor control library (not its code): a ruled line across the report.
namespace Infragistics.Documents.Reports.Report
{
	public interface IRule
	{
		Infragistics.Documents.Reports.Graphics.Pen Pen { get; set; }
		Margins Margins { get; set; }
	}
}
