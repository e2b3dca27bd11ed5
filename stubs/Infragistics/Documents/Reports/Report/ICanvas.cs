// Stand-in for the vendor control library (not its code): an area drawn on with GDI+.
namespace Infragistics.Documents.Reports.Report
{
	public interface ICanvas
	{
		Width Width { get; set; }
		Height Height { get; set; }

		/// <summary>A GDI+ surface to draw on; what is drawn shows in the report.</summary>
		System.Drawing.Graphics CreateGraphics();
		Background Background { get; set; }
		Borders Borders { get; set; }
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }
		Infragistics.Documents.Reports.Graphics.Pen Pen { get; set; }
		Infragistics.Documents.Reports.Graphics.Brush Brush { get; set; }
		Infragistics.Documents.Reports.Graphics.Font Font { get; set; }
		void DrawRectangle(float x, float y, float width, float height, Infragistics.Documents.Reports.Graphics.PaintMode mode);
		void FillRectangle(float x, float y, float width, float height);
		void DrawEllipse(float x, float y, float width, float height, Infragistics.Documents.Reports.Graphics.PaintMode mode);
		void DrawEllipse(float x, float y, float width, float height);
		void DrawLine(float x1, float y1, float x2, float y2);
		void DrawString(float x, float y, string text);
		void StartShape(Infragistics.Documents.Reports.Graphics.PaintMode mode);
		void EndShape();
		void StartHyperlink(int page, float x, float y);
		void AddHyperlinkArea(float x, float y, float width, float height);
		void EndHyperlink();
	}
}
