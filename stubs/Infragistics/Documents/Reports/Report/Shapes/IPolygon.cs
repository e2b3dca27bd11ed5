// Stand-in for the vendor control library (not its code): a closed shape through points on a site.
namespace Infragistics.Documents.Reports.Report.Shapes
{
	public interface IPolygon
	{
		Infragistics.Documents.Reports.Graphics.Pen Pen { get; set; }
		Infragistics.Documents.Reports.Graphics.Brush Brush { get; set; }
		Infragistics.Documents.Reports.Graphics.Point[] Points { get; set; }
	}
}
