// Stand-in for the vendor control library (not its code): the large tile template (large text04).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileLargeText04 : LiveTileLargeTemplateContentBase
	{
		public TileLargeText04()
		{
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeText04; }
		}
	}
}
