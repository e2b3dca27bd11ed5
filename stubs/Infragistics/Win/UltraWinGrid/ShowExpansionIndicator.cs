// Stand-in for the vendor control library (not its code): when rows show an expansion indicator.
namespace Infragistics.Win.UltraWinGrid
{
	public enum ShowExpansionIndicator
	{
		Default,
		Always,
		Never,
		CheckOnExpand,
		CheckOnDisplay,
	}
}
