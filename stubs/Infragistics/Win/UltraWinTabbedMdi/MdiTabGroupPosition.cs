// Stand-in for the vendor control library (not its code): where a tab moves among the tab groups (relative to its own group, or at either end).
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public enum MdiTabGroupPosition
	{
		First,
		Last,
		Next,
		Previous
	}
}
