// Stand-in for the vendor control library (not its code): a border-and-margin effect of a list view element; holds nothing.
namespace Infragistics.Win.UltraWinListView
{
	public class BorderMarginUIEffect
	{
	}
}
