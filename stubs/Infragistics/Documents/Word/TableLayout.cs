// Stand-in for the vendor control library (not its code): whether a Word table keeps its column widths or fits them to the content.
namespace Infragistics.Documents.Word
{
	public enum TableLayout
	{
		Fixed,
		AutoSize
	}
}
