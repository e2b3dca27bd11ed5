// Stand-in for the vendor control library (not its code): the space between a tab control's edge and its tab pages (keeps what is set).
namespace Infragistics.Win.UltraWinTabControl
{
	public class TabPageMargins
	{
		public int Left { get; set; }
		public int Top { get; set; }
		public int Right { get; set; }
		public int Bottom { get; set; }
	}
}
