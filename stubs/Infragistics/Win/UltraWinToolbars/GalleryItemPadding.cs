// Stand-in for the vendor control library (not its code): the space around each item of a gallery, in pixels.
namespace Infragistics.Win.UltraWinToolbars
{
	public class GalleryItemPadding
	{
		public int Left { get; set; }
		public int Top { get; set; }
		public int Right { get; set; }
		public int Bottom { get; set; }
	}
}
