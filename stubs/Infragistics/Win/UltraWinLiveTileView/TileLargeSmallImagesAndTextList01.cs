// Stand-in for the vendor control library (not its code): the large tile template (large small images and text list01).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	/// <summary>
	/// Declares nine text fields, six one-line Normal bodies at indexes 0 to 5 and three one-line
	/// Heading fields at 6 to 8, so TextHeading1 reads field 6; none is a sub-block. Three Large
	/// image fields without an owner follow; indexes outside these ranges give null.
	/// </summary>
	[Serializable]
	public class TileLargeSmallImagesAndTextList01 : LiveTileLargeTemplateContentBase
	{
		public TileLargeSmallImagesAndTextList01()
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
				case 0: return new LiveTileTemplateText("TextBody1", TileTemplateTextSize.Normal, false, 1);
				case 1: return new LiveTileTemplateText("TextBody2", TileTemplateTextSize.Normal, false, 1);
				case 2: return new LiveTileTemplateText("TextBody3", TileTemplateTextSize.Normal, false, 1);
				case 3: return new LiveTileTemplateText("TextBody4", TileTemplateTextSize.Normal, false, 1);
				case 4: return new LiveTileTemplateText("TextBody5", TileTemplateTextSize.Normal, false, 1);
				case 5: return new LiveTileTemplateText("TextBody6", TileTemplateTextSize.Normal, false, 1);
				case 6: return new LiveTileTemplateText("TextHeading1", TileTemplateTextSize.Heading, false, 1);
				case 7: return new LiveTileTemplateText("TextHeading2", TileTemplateTextSize.Heading, false, 1);
				case 8: return new LiveTileTemplateText("TextHeading3", TileTemplateTextSize.Heading, false, 1);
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

		public LiveTileTemplateText TextBody5
		{
			get { return this.GetTextField(4); }
		}

		public LiveTileTemplateText TextBody6
		{
			get { return this.GetTextField(5); }
		}

		public LiveTileTemplateText TextHeading1
		{
			get { return this.GetTextField(6); }
		}

		public LiveTileTemplateText TextHeading2
		{
			get { return this.GetTextField(7); }
		}

		public LiveTileTemplateText TextHeading3
		{
			get { return this.GetTextField(8); }
		}

		protected internal override int ImageFieldCount
		{
			get { return 3; }
		}

		protected override LiveTileTemplateImage CreateImageField(int index)
		{
			switch (index)
			{
				case 0: return new LiveTileTemplateImage(null, Internal.TileImageSize.Large);
				case 1: return new LiveTileTemplateImage(null, Internal.TileImageSize.Large);
				case 2: return new LiveTileTemplateImage(null, Internal.TileImageSize.Large);
			}
			return null;
		}

		public LiveTileTemplateImage Image1
		{
			get { return this.GetImageField(0); }
		}

		public LiveTileTemplateImage Image2
		{
			get { return this.GetImageField(1); }
		}

		public LiveTileTemplateImage Image3
		{
			get { return this.GetImageField(2); }
		}

		internal override Internal.TileTemplateLarge Template
		{
			get { return Internal.TileTemplateLarge.TileLargeSmallImagesAndTextList01; }
		}
	}
}
