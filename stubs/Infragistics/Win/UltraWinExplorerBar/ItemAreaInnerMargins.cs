// Stand-in for the vendor control library (not its code): the space inside an explorer bar group's item area.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class ItemAreaInnerMargins : Margins
	{
	}
}
