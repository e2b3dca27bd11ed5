// Stand-in for the vendor control library (not its code): the large tile template (large text07).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileLargeText07 : LiveTileLargeTemplateContentBase
	{
		public TileLargeText07()
		{
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeText07; }
		}
	}
}
