// Stand-in for the vendor control library (not its code): the wide tile template (wide text06).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileWideText06 : LiveTileWideTemplateContentBase
	{
		public TileWideText06()
		{
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideText06; }
		}
	}
}
