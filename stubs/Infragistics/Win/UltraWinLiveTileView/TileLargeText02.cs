// Stand-in for the vendor control library (not its code): the large tile template (large text02).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileLargeText02 : LiveTileLargeTemplateContentBase
	{
		public TileLargeText02()
		{
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeText02; }
		}
	}
}
