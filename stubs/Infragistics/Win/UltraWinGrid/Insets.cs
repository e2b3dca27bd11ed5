// Stand-in for the vendor control library (not its code): spacing around a row-layout item.
namespace Infragistics.Win.UltraWinGrid
{
	public class Insets
	{
		public int Left { get; set; }
		public int Top { get; set; }
		public int Right { get; set; }
		public int Bottom { get; set; }

		public void Reset()
		{
			this.Left = this.Top = this.Right = this.Bottom = 0;
		}
	}
}
