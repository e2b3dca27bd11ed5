// Stand-in for the vendor control library (not its code): the wide tile template (wide text04).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileWideText04 : LiveTileWideTemplateContentBase
	{
		public TileWideText04()
		{
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideText04; }
		}
	}
}
