// Stand-in for the vendor control library (not its code): the large tile template (large image and text overlay03).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileLargeImageAndTextOverlay03 : LiveTileLargeTemplateContentBase
	{
		public TileLargeImageAndTextOverlay03()
		{
		}

		protected internal override int ImageFieldCount
		{
			get { return 1; }
		}

		protected override LiveTileTemplateImage CreateImageField(int index)
		{
			switch (index)
			{
				case 0: return new LiveTileTemplateImage(null, Internal.TileImageSize.Large);
			}
			return null;
		}

		public LiveTileTemplateImage Image
		{
			get { return this.GetImageField(0); }
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeImageAndTextOverlay03; }
		}
	}
}
