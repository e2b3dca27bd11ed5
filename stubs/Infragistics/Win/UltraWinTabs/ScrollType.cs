// Stand-in for the vendor control library (not its code): how the tabs of a tab control scroll.
namespace Infragistics.Win.UltraWinTabs
{
	public enum ScrollType
	{
		First,
		Last,
		Next,
		Previous,
		NextPage,
		PreviousPage,
		ThumbPosition,
	}
}
