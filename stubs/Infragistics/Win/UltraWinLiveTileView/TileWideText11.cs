// Stand-in for the vendor control library (not its code): the wide tile template (wide text11).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileWideText11 : LiveTileWideTemplateContentBase
	{
		public TileWideText11()
		{
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideText11; }
		}
	}
}
