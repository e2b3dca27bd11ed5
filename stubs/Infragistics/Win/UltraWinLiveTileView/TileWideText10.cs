// Stand-in for the vendor control library (not its code): the wide tile template (wide text10).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileWideText10 : LiveTileWideTemplateContentBase
	{
		public TileWideText10()
		{
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideText10; }
		}
	}
}
