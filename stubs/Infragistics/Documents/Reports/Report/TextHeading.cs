// Stand-in for the vendor control library (not its code): the heading level of a text.
namespace Infragistics.Documents.Reports.Report
{
	public enum TextHeading
	{
		None,
		H1,
		H2,
		H3,
		H4,
		H5,
		H6,
		Level0 = H1,
		Level1 = H2,
		Level2 = H3
	}
}
