// Stand-in for the vendor control library (not its code): the direction items of the iconic views flow in.
namespace Infragistics.Win.UltraWinListView
{
	public enum ItemAlignment
	{
		LeftToRight,
		TopToBottom,
	}
}
