// Stand-in for the vendor control library (not its code): an open line through points on a site.
namespace Infragistics.Documents.Reports.Report.Shapes
{
	public interface IPolyline
	{
		Infragistics.Documents.Reports.Graphics.Pen Pen { get; set; }
		Infragistics.Documents.Reports.Graphics.Point[] Points { get; set; }
	}
}
