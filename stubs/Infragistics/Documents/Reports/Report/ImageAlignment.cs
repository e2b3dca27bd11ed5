// Stand-in for the vendor control library (not its code): where an image sits in a line of text.
namespace Infragistics.Documents.Reports.Report
{
	public enum ImageAlignment
	{
		Baseline,
		Top,
		Center,
		Bottom,
		Left,
		Right
	}
}
