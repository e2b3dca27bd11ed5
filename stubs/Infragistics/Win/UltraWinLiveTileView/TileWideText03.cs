// Stand-in for the vendor control library (not its code): the wide tile template (wide text03).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileWideText03 : LiveTileWideTemplateContentBase
	{
		public TileWideText03()
		{
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideText03; }
		}
	}
}
