// Stand-in for the vendor control library (not its code): content drawn over (or under) a range of pages of a section.
namespace Infragistics.Documents.Reports.Report.Section
{
	public interface IDecoration
	{
		bool Rear { get; set; }
		MasterRange MasterRange { get; set; }
		void AddRange(int first, int last);
		Infragistics.Documents.Reports.Report.Text.IText AddText(float x, float y);
		Infragistics.Documents.Reports.Report.Text.IText AddText(float x, float y, int rotation);
		IImage AddImage(Infragistics.Documents.Reports.Graphics.Image image, float x, float y);
	}
}
