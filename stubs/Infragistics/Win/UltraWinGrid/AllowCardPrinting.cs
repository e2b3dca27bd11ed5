// Stand-in for the vendor control library (not its code): which bands print as cards.
namespace Infragistics.Win.UltraWinGrid
{
	public enum AllowCardPrinting
	{
		Never,
		RootBandOnly,
	}
}
