// Stand-in for the vendor control library (not its code): the footer of the pages of a section.
namespace Infragistics.Documents.Reports.Report.Section
{
	public interface ISectionFooter
	{
		float Height { get; set; }
		bool Repeat { get; set; }
		Infragistics.Documents.Reports.Report.Text.IText AddText(float x, float y);
		Infragistics.Documents.Reports.Report.Text.IText AddText(float x, float y, int rotation);
		IImage AddImage(Infragistics.Documents.Reports.Graphics.Image image, float x, float y);
	}
}
