// Stand-in for the vendor control library (not its code): an area drawn on with GDI+.
namespace Infragistics.Documents.Reports.Report
{
	public interface ICanvas
	{
		Width Width { get; set; }
		Height Height { get; set; }

		/// <summary>A GDI+ surface to draw on; what is drawn shows in the report.</summary>
		System.Drawing.Graphics CreateGraphics();
	}
}
