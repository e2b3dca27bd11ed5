// Stand-in for the vendor control library (not its code): when expansion indicators are hidden.
namespace Infragistics.Win.UltraWinTree
{
	public enum HideExpansionIndicators
	{
		Default,
		Never,
		Always,
	}
}
