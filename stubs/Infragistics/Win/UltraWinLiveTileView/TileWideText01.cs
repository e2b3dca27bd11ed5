// Stand-in for the vendor control library (not its code): the wide tile template (wide text01).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileWideText01 : LiveTileWideTemplateContentBase
	{
		public TileWideText01()
		{
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideText01; }
		}
	}
}
