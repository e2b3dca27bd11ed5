// Stand-in for the vendor control library (not its code): one tile image for each display scale.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class MultiResolutionTileImageSet : MultiResolutionPropertySet<TileImage>
	{
		public MultiResolutionTileImageSet() : base(new TileImage[4])
		{
		}

		protected override TileImage Create(ResolutionScale resolutionScale)
		{
			return new TileImage();
		}
	}
}
