// Stand-in for the vendor control library (not its code): the large tile template (large text06).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileLargeText06 : LiveTileLargeTemplateContentBase
	{
		public TileLargeText06()
		{
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeText06; }
		}
	}
}
