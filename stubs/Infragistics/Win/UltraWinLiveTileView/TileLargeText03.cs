// Stand-in for the vendor control library (not its code): the large tile template (large text03).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileLargeText03 : LiveTileLargeTemplateContentBase
	{
		public TileLargeText03()
		{
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeText03; }
		}
	}
}
