// Stand-in for the vendor control library (not its code): a path of lines and curves on a site.
namespace Infragistics.Documents.Reports.Report.Shapes
{
	public interface IPath
	{
		Infragistics.Documents.Reports.Graphics.Pen Pen { get; set; }
		Infragistics.Documents.Reports.Graphics.Brush Brush { get; set; }
		void MoveTo(float x, float y);
		void LineTo(float x, float y);
		void CurveTo(float x1, float y1, float x2, float y2, float x3, float y3);
		void ClosePath();
	}
}
