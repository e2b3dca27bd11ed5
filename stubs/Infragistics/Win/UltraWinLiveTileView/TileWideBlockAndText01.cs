// Stand-in for the vendor control library (not its code): the wide tile template (wide block and text01).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileWideBlockAndText01 : LiveTileWideTemplateContentBase
	{
		public TileWideBlockAndText01()
		{
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideBlockAndText01; }
		}
	}
}
