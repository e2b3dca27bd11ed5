// Stand-in for the vendor control library (not its code): how the other tab groups show while one is maximized.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public enum MaximizedMdiTabGroupDisplayStyle
	{
		Default,
		Normal,
		Compressed
	}
}
