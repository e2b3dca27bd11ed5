// Stand-in for the vendor control library (not its code): helpers of the tree.
using System.Drawing;

namespace Infragistics.Win.UltraWinTree
{
	internal static class TreeUtils
	{
		/// <summary>A graphics to measure with (of a one-pixel bitmap, so no window handle is needed).</summary>
		public static Graphics GetCachedGraphics(UltraTree tree)
		{
			return Graphics.FromImage(new Bitmap(1, 1));
		}

		public static void ReleaseCachedGraphics(UltraTree tree, Graphics graphics)
		{
			graphics.Dispose();
		}
	}
}
