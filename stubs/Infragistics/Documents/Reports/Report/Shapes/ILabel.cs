// Stand-in for the vendor control library (not its code): a text label on a site.
namespace Infragistics.Documents.Reports.Report.Shapes
{
	public interface ILabel
	{
		Infragistics.Documents.Reports.Graphics.Font Font { get; set; }
		Infragistics.Documents.Reports.Graphics.Brush Brush { get; set; }
		float X { get; set; }
		float Y { get; set; }
		string Text { get; set; }
		float Angle { get; set; }
	}
}
