// Stand-in for the vendor control library (not its code): the medium tile template (medium text01).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	/// <summary>
	/// Four text fields by index: normal body lines at 0 to 2 and the heading at 3, each property
	/// reading its own index back.
	/// </summary>
	[Serializable]
	public class TileMediumText01 : LiveTileMediumContentBase
	{
		public TileMediumText01()
		{
		}

		protected override int TextFieldCount
		{
			get { return 4; }
		}

		protected override LiveTileTemplateText CreateTextField(int index)
		{
			switch (index)
			{
				case 0: return new LiveTileTemplateText("TextBody1", TileTemplateTextSize.Normal, false, 1);
				case 1: return new LiveTileTemplateText("TextBody2", TileTemplateTextSize.Normal, false, 1);
				case 2: return new LiveTileTemplateText("TextBody3", TileTemplateTextSize.Normal, false, 1);
				case 3: return new LiveTileTemplateText("TextHeading", TileTemplateTextSize.Heading, false, 1);
			}
			return null;
		}

		public LiveTileTemplateText TextBody1
		{
			get { return this.GetTextField(0); }
		}

		public LiveTileTemplateText TextBody2
		{
			get { return this.GetTextField(1); }
		}

		public LiveTileTemplateText TextBody3
		{
			get { return this.GetTextField(2); }
		}

		public LiveTileTemplateText TextHeading
		{
			get { return this.GetTextField(3); }
		}
	}
}
