// Stand-in for the vendor control library (not its code): an image element of custom tile content, one image per display scale.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class LiveTileContentImageElement : LiveTileContentElementBase
	{
		private MultiResolutionTileImageSet image;

		public MultiResolutionTileImageSet Image
		{
			get { return this.image ?? (this.image = new MultiResolutionTileImageSet()); }
		}
	}
}
