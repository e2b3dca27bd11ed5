// Stand-in for the vendor control library (not its code): how many carousel items can be selected.
namespace Infragistics.Win.UltraWinCarousel
{
	public enum SelectionType
	{
		None,
		SingleItem
	}
}
