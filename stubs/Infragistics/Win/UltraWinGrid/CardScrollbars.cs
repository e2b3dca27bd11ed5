// Stand-in for the vendor control library (not its code): whether a card area shows scroll bars.
namespace Infragistics.Win.UltraWinGrid
{
	public enum CardScrollbars
	{
		Automatic,
		None,
		Never
	}
}
