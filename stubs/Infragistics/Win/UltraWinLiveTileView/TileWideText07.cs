// Stand-in for the vendor control library (not its code): the wide tile template (wide text07).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileWideText07 : LiveTileWideTemplateContentBase
	{
		public TileWideText07()
		{
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideText07; }
		}
	}
}
