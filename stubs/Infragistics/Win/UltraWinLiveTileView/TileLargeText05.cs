// Stand-in for the vendor control library (not its code): the large tile template (large text05).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileLargeText05 : LiveTileLargeTemplateContentBase
	{
		public TileLargeText05()
		{
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeText05; }
		}
	}
}
