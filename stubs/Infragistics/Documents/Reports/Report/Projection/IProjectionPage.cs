// Stand-in for the vendor control library (not its code): a laid out page of a report.
namespace Infragistics.Documents.Reports.Report.Projection
{
	public interface IProjectionPage
	{
		float Width { get; }
		float Height { get; }
		void Draw(Infragistics.Documents.Reports.Graphics.Graphics graphics);
	}
}
