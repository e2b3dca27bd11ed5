// Stand-in for the vendor control library (not its code): the wide tile template (wide text09).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileWideText09 : LiveTileWideTemplateContentBase
	{
		public TileWideText09()
		{
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideText09; }
		}
	}
}
