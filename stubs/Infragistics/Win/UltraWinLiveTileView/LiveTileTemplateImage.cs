// Stand-in for the vendor control library (not its code): the image field of a tile template (one image per display scale).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class LiveTileTemplateImage : MultiResolutionTileImageSet
	{
		internal LiveTileTemplateImage(IMultiResolutionTileImageSetOwner owner, Internal.TileImageSize templateImageSize)
		{
			this.Owner = owner;
			this.TemplateImageSize = templateImageSize;
		}

		internal Internal.TileImageSize TemplateImageSize { get; private set; }

		public ImageScaling DefaultScaling { get; set; }
		public byte DefaultAlpha { get; set; } = 255;
	}
}
