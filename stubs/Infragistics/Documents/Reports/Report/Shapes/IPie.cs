// Stand-in for the vendor control library (not its code): a pie slice on a site.
namespace Infragistics.Documents.Reports.Report.Shapes
{
	public interface IPie
	{
		Infragistics.Documents.Reports.Graphics.Pen Pen { get; set; }
		Infragistics.Documents.Reports.Graphics.Brush Brush { get; set; }
		float X { get; set; }
		float Y { get; set; }
		float Width { get; set; }
		float Height { get; set; }
		float StartAngle { get; set; }
		float EndAngle { get; set; }
	}
}
