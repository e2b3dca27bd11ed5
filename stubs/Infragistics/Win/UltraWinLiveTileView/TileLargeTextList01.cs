// Stand-in for the vendor control library (not its code): the large tile template (large text list01).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileLargeTextList01 : LiveTileLargeTemplateContentBase
	{
		public TileLargeTextList01()
		{
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeTextList01; }
		}
	}
}
