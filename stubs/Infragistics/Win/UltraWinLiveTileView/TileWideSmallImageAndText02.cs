// Stand-in for the vendor control library (not its code): the wide tile template (wide small image and text02).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	/// <summary>
	/// Five text fields (normal body lines at 0 to 3, heading at 4) and one image field at index 0;
	/// outside these ranges the create methods return null.
	/// </summary>
	[Serializable]
	public class TileWideSmallImageAndText02 : LiveTileWideTemplateContentBase
	{
		public TileWideSmallImageAndText02()
		{
		}

		protected override int TextFieldCount
		{
			get { return 5; }
		}

		protected override LiveTileTemplateText CreateTextField(int index)
		{
			switch (index)
			{
				case 0: return new LiveTileTemplateText("TextBody1", TileTemplateTextSize.Normal, false, 1);
				case 1: return new LiveTileTemplateText("TextBody2", TileTemplateTextSize.Normal, false, 1);
				case 2: return new LiveTileTemplateText("TextBody3", TileTemplateTextSize.Normal, false, 1);
				case 3: return new LiveTileTemplateText("TextBody4", TileTemplateTextSize.Normal, false, 1);
				case 4: return new LiveTileTemplateText("TextHeading", TileTemplateTextSize.Heading, false, 1);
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

		public LiveTileTemplateText TextBody4
		{
			get { return this.GetTextField(3); }
		}

		public LiveTileTemplateText TextHeading
		{
			get { return this.GetTextField(4); }
		}

		protected internal override int ImageFieldCount
		{
			get { return 1; }
		}

		protected override LiveTileTemplateImage CreateImageField(int index)
		{
			switch (index)
			{
				case 0: return new LiveTileTemplateImage(null, Internal.TileImageSize.Wide);
			}
			return null;
		}

		public LiveTileTemplateImage Image
		{
			get { return this.GetImageField(0); }
		}

		internal override Internal.TileTemplateWide Template
		{
			get { return Internal.TileTemplateWide.TileWideSmallImageAndText02; }
		}
	}
}
