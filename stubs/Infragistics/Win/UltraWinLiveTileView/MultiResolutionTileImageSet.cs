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

		internal IMultiResolutionTileImageSetOwner Owner { get; set; }

		private TileImage allResolutions;

		/// <summary>The image used at every scale that has none of its own, made on first use.</summary>
		public TileImage AllResolutions
		{
			get { return this.allResolutions ?? (this.allResolutions = new TileImage()); }
		}

		/// <summary>How the set's images are scaled.</summary>
		public ImageScaling Scaling { get; set; }

		/// <summary>Takes the images of each scale from <paramref name="source"/> and the given owner.</summary>
		internal void InitializeFrom(MultiResolutionTileImageSet source, IMultiResolutionTileImageSetOwner owner)
		{
			this.Owner = owner;
			if (source == null)
				return;
			this.Scale80Percent = source.Scale80Percent;
			this.Scale100Percent = source.Scale100Percent;
			this.Scale140Percent = source.Scale140Percent;
			this.Scale180Percent = source.Scale180Percent;
		}

		protected override TileImage Create(ResolutionScale resolutionScale)
		{
			return new TileImage();
		}
	}
}
