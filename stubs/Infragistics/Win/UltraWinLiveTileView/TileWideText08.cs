// Stand-in for the vendor control library (not its code): the wide tile template (wide text08).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileWideText08 : LiveTileWideTemplateContentBase
	{
		public TileWideText08()
		{
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideText08; }
		}
	}
}
