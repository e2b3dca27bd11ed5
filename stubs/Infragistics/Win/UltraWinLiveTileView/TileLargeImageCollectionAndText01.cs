// Stand-in for the vendor control library (not its code): the large tile template (large image collection and text01).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	/// <summary>
	/// Declares five image fields, index 0 sized ImageCollectionMain and indexes 1 to 4
	/// ImageCollectionSmall, each built without an owner; any other index gives null.
	/// </summary>
	[Serializable]
	public class TileLargeImageCollectionAndText01 : LiveTileLargeTemplateContentBase
	{
		public TileLargeImageCollectionAndText01()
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

		public LiveTileTemplateImage ImageSmallCol2Row1
		{
			get { return this.GetImageField(2); }
		}

		public LiveTileTemplateImage ImageSmallCol3Row1
		{
			get { return this.GetImageField(3); }
		}

		public LiveTileTemplateImage ImageSmallCol4Row1
		{
			get { return this.GetImageField(4); }
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeImageCollectionAndText01; }
		}
	}
}
