// Stand-in for the vendor control library (not its code): the medium tile template (medium image).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileMediumImage : LiveTileMediumContentBase
	{
		public TileMediumImage()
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
				case 0: return new LiveTileTemplateImage(null, Internal.TileImageSize.Medium);
			}
			return null;
		}

		public LiveTileTemplateImage Image
		{
			get { return this.GetImageField(0); }
		}
	}
}
