// Stand-in for the vendor control library (not its code): space on the four sides of part of an explorer bar (-1: the default).
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class Margins
	{
		public int Left { get; set; } = -1;
		public int Top { get; set; } = -1;
		public int Right { get; set; } = -1;
		public int Bottom { get; set; } = -1;
	}
}
