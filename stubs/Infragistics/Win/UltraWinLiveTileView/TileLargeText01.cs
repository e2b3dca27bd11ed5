// Stand-in for the vendor control library (not its code): the large tile template (large text01).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileLargeText01 : LiveTileLargeTemplateContentBase
	{
		public TileLargeText01()
		{
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeText01; }
		}
	}
}
