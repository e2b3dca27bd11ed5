// Stand-in for the vendor control library (not its code): how tree nodes can be selected.
namespace Infragistics.Win.UltraWinTree
{
	public enum SelectType
	{
		Default,
		None,
		Single,
		Extended,
		ExtendedAutoDrag,
	}
}
