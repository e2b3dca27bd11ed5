// Stand-in for the vendor control library (not its code): resolves the images of a tile.
using System.Drawing;

namespace Infragistics.Win.UltraWinLiveTileView
{
	internal interface IImageResolver
	{
		Image ResolveImage(TileImage image, bool highContrast);
		Size GetImageSize(ResolutionScale resolutionScale, Internal.TileImageSize templateImageSize);
		Color GetTransparentColor(TileImage image, bool highContrast);
		ImageScaling GetImageScaling(TileImage image);
	}
}
