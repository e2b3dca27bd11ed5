// Stand-in for the vendor control library (not its code): the ids of a tree's events.
namespace Infragistics.Win.UltraWinTree
{
	public enum TreeEventIds
	{
		AfterSelect,
		BeforeExpand
	}
}
