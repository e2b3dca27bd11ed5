// Stand-in for the vendor control library (not its code): a line on a site.
namespace Infragistics.Documents.Reports.Report.Shapes
{
	public interface ILine
	{
		Infragistics.Documents.Reports.Graphics.Pen Pen { get; set; }
		float X1 { get; set; }
		float Y1 { get; set; }
		float X2 { get; set; }
		float Y2 { get; set; }
	}
}
