// Stand-in for the vendor control library (not its code): the direction a grid column first sorts in when its header is clicked.
namespace Infragistics.Win.UltraWinGrid
{
	public enum SortDirection
	{
		Default,
		Ascending,
		Descending
	}
}
