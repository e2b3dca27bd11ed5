// Stand-in for the vendor control library (not its code): the wide tile template (wide block and text02).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileWideBlockAndText02 : LiveTileWideTemplateContentBase
	{
		public TileWideBlockAndText02()
		{
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideBlockAndText02; }
		}
	}
}
