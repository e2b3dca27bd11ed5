// Stand-in for the vendor control library (not its code): where content sits in its area (Left/Center/Right across, Top/Middle/Bottom down).
namespace Infragistics.Documents.Reports.Report
{
	public enum Alignment
	{
		Left,
		Center,
		Right,
		Top,
		Middle,
		Bottom,
		Justify,
		Near,
		Far
	}
}
