// Stand-in for the vendor control library (not its code): the large tile template (large text list02).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileLargeTextList02 : LiveTileLargeTemplateContentBase
	{
		public TileLargeTextList02()
		{
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeTextList02; }
		}
	}
}
