// Stand-in for the vendor control library (not its code): the wide tile template (wide image collection).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	/// <summary>
	/// Five image fields: the main image at index 0 and four small images at 1 to 4, which the
	/// properties read column by column.
	/// </summary>
	[Serializable]
	public class TileWideImageCollection : LiveTileWideTemplateContentBase
	{
		public TileWideImageCollection()
		{
		}

		protected internal override int ImageFieldCount
		{
			get { return 5; }
		}

		protected override LiveTileTemplateImage CreateImageField(int index)
		{
			switch (index)
			{
				case 0: return new LiveTileTemplateImage(null, Internal.TileImageSize.ImageCollectionMain);
				case 1: return new LiveTileTemplateImage(null, Internal.TileImageSize.ImageCollectionSmall);
				case 2: return new LiveTileTemplateImage(null, Internal.TileImageSize.ImageCollectionSmall);
				case 3: return new LiveTileTemplateImage(null, Internal.TileImageSize.ImageCollectionSmall);
				case 4: return new LiveTileTemplateImage(null, Internal.TileImageSize.ImageCollectionSmall);
			}
			return null;
		}

		public LiveTileTemplateImage ImageMain
		{
			get { return this.GetImageField(0); }
		}

		public LiveTileTemplateImage ImageSmallCol1Row1
		{
			get { return this.GetImageField(1); }
		}

		public LiveTileTemplateImage ImageSmallCol1Row2
		{
			get { return this.GetImageField(2); }
		}

		public LiveTileTemplateImage ImageSmallCol2Row1
		{
			get { return this.GetImageField(3); }
		}

		public LiveTileTemplateImage ImageSmallCol2Row2
		{
			get { return this.GetImageField(4); }
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideImageCollection; }
		}
	}
}
