// Stand-in for the vendor control library (not its code): an arc on a site.
namespace Infragistics.Documents.Reports.Report.Shapes
{
	public interface IArc
	{
		Infragistics.Documents.Reports.Graphics.Pen Pen { get; set; }
		float X { get; set; }
		float Y { get; set; }
		float Width { get; set; }
		float Height { get; set; }
		float StartAngle { get; set; }
		float EndAngle { get; set; }
	}
}
