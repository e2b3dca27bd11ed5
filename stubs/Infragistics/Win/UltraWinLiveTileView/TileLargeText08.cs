// Stand-in for the vendor control library (not its code): the large tile template (large text08).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileLargeText08 : LiveTileLargeTemplateContentBase
	{
		public TileLargeText08()
		{
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeText08; }
		}
	}
}
