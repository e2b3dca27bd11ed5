// Stand-in for the vendor control library (not its code): where the letters of an index go.
namespace Infragistics.Documents.Reports.Report
{
	public enum AlphabetAlignment
	{
		Left,
		Center,
		Right
	}
}
