// Stand-in for the vendor control library (not its code): the wide tile template (wide image and text01).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileWideImageAndText01 : LiveTileWideTemplateContentBase
	{
		public TileWideImageAndText01()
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
				case 0: return new LiveTileTemplateImage(null, Internal.TileImageSize.Wide);
			}
			return null;
		}

		public LiveTileTemplateImage Image
		{
			get { return this.GetImageField(0); }
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideImageAndText01; }
		}
	}
}
