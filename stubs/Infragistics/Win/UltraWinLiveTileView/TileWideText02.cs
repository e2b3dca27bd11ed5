// Stand-in for the vendor control library (not its code): the wide tile template (wide text02).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	/// <summary>
	/// Nine text fields: column 1 rows 1 to 4 at indexes 0 to 3, column 2 rows 1 to 4 at 4 to 7,
	/// heading at 8; CreateTextField returns null for other indexes.
	/// </summary>
	[Serializable]
	public class TileWideText02 : LiveTileWideTemplateContentBase
	{
		public TileWideText02()
		{
		}

		protected override int TextFieldCount
		{
			get { return 9; }
		}

		protected override LiveTileTemplateText CreateTextField(int index)
		{
			switch (index)
			{
				case 0: return new LiveTileTemplateText("TextCol1Row1", TileTemplateTextSize.Normal, false, 1);
				case 1: return new LiveTileTemplateText("TextCol1Row2", TileTemplateTextSize.Normal, false, 1);
				case 2: return new LiveTileTemplateText("TextCol1Row3", TileTemplateTextSize.Normal, false, 1);
				case 3: return new LiveTileTemplateText("TextCol1Row4", TileTemplateTextSize.Normal, false, 1);
				case 4: return new LiveTileTemplateText("TextCol2Row1", TileTemplateTextSize.Normal, false, 1);
				case 5: return new LiveTileTemplateText("TextCol2Row2", TileTemplateTextSize.Normal, false, 1);
				case 6: return new LiveTileTemplateText("TextCol2Row3", TileTemplateTextSize.Normal, false, 1);
				case 7: return new LiveTileTemplateText("TextCol2Row4", TileTemplateTextSize.Normal, false, 1);
				case 8: return new LiveTileTemplateText("TextHeading", TileTemplateTextSize.Heading, false, 1);
			}
			return null;
		}

		public LiveTileTemplateText TextCol1Row1
		{
			get { return this.GetTextField(0); }
		}

		public LiveTileTemplateText TextCol1Row2
		{
			get { return this.GetTextField(1); }
		}

		public LiveTileTemplateText TextCol1Row3
		{
			get { return this.GetTextField(2); }
		}

		public LiveTileTemplateText TextCol1Row4
		{
			get { return this.GetTextField(3); }
		}

		public LiveTileTemplateText TextCol2Row1
		{
			get { return this.GetTextField(4); }
		}

		public LiveTileTemplateText TextCol2Row2
		{
			get { return this.GetTextField(5); }
		}

		public LiveTileTemplateText TextCol2Row3
		{
			get { return this.GetTextField(6); }
		}

		public LiveTileTemplateText TextCol2Row4
		{
			get { return this.GetTextField(7); }
		}

		public LiveTileTemplateText TextHeading
		{
			get { return this.GetTextField(8); }
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideText02; }
		}
	}
}
