// Stand-in for the vendor control library (not its code): the images the grid's row selectors show.
namespace Infragistics.Win.UltraWinGrid
{
	public class RowSelectorImages
	{
		/// <summary>The stand-in caches no default images.</summary>
		internal void ResetDefaultCachedImages()
		{
		}
	}
}
