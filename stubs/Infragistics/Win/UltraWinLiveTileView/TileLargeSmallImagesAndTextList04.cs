// Stand-in for the vendor control library (not its code): the large tile template (large small images and text list04).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	/// <summary>
	/// Declares three ownerless Large image fields, read as Image1 to Image3; any other index gives
	/// null.
	/// </summary>
	[Serializable]
	public class TileLargeSmallImagesAndTextList04 : LiveTileLargeTemplateContentBase
	{
		public TileLargeSmallImagesAndTextList04()
		{
		}

		protected internal override int ImageFieldCount
		{
			get { return 3; }
		}

		protected override LiveTileTemplateImage CreateImageField(int index)
		{
			switch (index)
			{
				case 0: return new LiveTileTemplateImage(null, Internal.TileImageSize.Large);
				case 1: return new LiveTileTemplateImage(null, Internal.TileImageSize.Large);
				case 2: return new LiveTileTemplateImage(null, Internal.TileImageSize.Large);
			}
			return null;
		}

		public LiveTileTemplateImage Image1
		{
			get { return this.GetImageField(0); }
		}

		public LiveTileTemplateImage Image2
		{
			get { return this.GetImageField(1); }
		}

		public LiveTileTemplateImage Image3
		{
			get { return this.GetImageField(2); }
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeSmallImagesAndTextList04; }
		}
	}
}
