// Stand-in for the vendor control library (not its code): the space inside an explorer bar group's item area.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class ItemAreaInnerMargins
	{
		public int Left { get; set; }
		public int Top { get; set; }
		public int Right { get; set; }
		public int Bottom { get; set; }
	}
}
