// Stand-in for the vendor control library (not its code): the position of text against its line.
namespace Infragistics.Documents.Reports.Report
{
	public enum FontVariant
	{
		None,
		Subscript,
		Superscript
	}
}
