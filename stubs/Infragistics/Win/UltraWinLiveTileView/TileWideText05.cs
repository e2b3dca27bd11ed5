// Stand-in for the vendor control library (not its code): the wide tile template (wide text05).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileWideText05 : LiveTileWideTemplateContentBase
	{
		public TileWideText05()
		{
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideText05; }
		}
	}
}
