// Stand-in for the vendor control library (not its code): the large tile template (large text list03).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileLargeTextList03 : LiveTileLargeTemplateContentBase
	{
		public TileLargeTextList03()
		{
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeTextList03; }
		}
	}
}
