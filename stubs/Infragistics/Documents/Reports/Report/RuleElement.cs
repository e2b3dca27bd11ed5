// Stand-in for the vendor control library (not its code): a ruled line across the report.
namespace Infragistics.Documents.Reports.Report
{
	internal class RuleElement : ReportElement, IRule
	{
		public Infragistics.Documents.Reports.Graphics.Pen Pen { get; set; } = new Infragistics.Documents.Reports.Graphics.Pen(Infragistics.Documents.Reports.Graphics.Colors.Black);
	}
}
