// Stand-in for the vendor control library (not its code): one text field of a tile template (text, size, line limit).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class LiveTileTemplateText
	{
		internal LiveTileTemplateText(string id, TileTemplateTextSize textSize, bool isSubBlock, int maxLines)
		{
			this.Id = id;
			this.TextSize = textSize;
			this.IsSubBlock = isSubBlock;
			this.MaxLines = maxLines;
		}

		internal string Id { get; private set; }
		internal bool IsSubBlock { get; private set; }

		public string Text { get; set; }
		public TileTemplateTextSize TextSize { get; set; }
		public int MaxLines { get; set; }
	}
}
