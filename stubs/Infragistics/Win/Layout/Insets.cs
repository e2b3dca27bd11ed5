// Stand-in for the vendor control library (not its code): the space kept free around a layout item.
namespace Infragistics.Win.Layout
{
	public class Insets
	{
		public int Left { get; set; }
		public int Top { get; set; }
		public int Right { get; set; }
		public int Bottom { get; set; }
	}
}
