// Stand-in for the vendor control library (not its code): when a tree node shows its expansion indicator.
namespace Infragistics.Win.UltraWinTree
{
	public enum ShowExpansionIndicator
	{
		Default,
		CheckOnExpand,
		Always,
		Never,
		CheckOnDisplay
	}
}
