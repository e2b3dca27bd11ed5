// Stand-in for the vendor control library (not its code): when a tab area shows its scroll buttons.
namespace Infragistics.Win.UltraWinTabs
{
	public enum DefaultableTabScrollButtons
	{
		Default,
		None,
		Always,
		Automatic
	}
}
