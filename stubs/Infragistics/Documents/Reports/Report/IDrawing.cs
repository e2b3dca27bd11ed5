// Stand-in for the vendor control library (not its code): something drawn on the background of a report area.
namespace Infragistics.Documents.Reports.Report
{
	public interface IDrawing
	{
		/// <summary>The picture drawn (null: nothing).</summary>
		System.Drawing.Image Image { get; }
	}
}
