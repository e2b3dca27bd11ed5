// Stand-in for the vendor control library (not its code): a text element of custom tile content.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class LiveTileContentTextElement : LiveTileContentElementBase
	{
		public string Text { get; set; }
		public bool UseAppearanceFontSize { get; set; }
		public int MaxLines { get; set; }
	}
}
