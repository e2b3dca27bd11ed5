// Stand-in for the vendor control library (not its code): the space around an explorer bar group's item area.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class ItemAreaOuterMargins : Margins
	{
	}
}
