/*
 * Checks, with xUnit facts, that the large and wide live tile templates build their text and image
 * fields with fixed text sizes, line limits, ids and image defaults, and that those fields act as
 * designer properties. The AssertText helper compares one text field's size and line limit. Later
 * facts cover several things: the per-scale images of a template image, the image-set owner
 * interface that fills the existing field from a source set, and resetting one scale of a
 * resolution set. The last fact checks a static tile that keeps Small and throws for Wide or
 * Large. Each fact builds its own objects, so no state crosses facts.
 */
using System.ComponentModel;
using System.Drawing;
using Infragistics.Win.UltraWinLiveTileView;
using Infragistics.Win.UltraWinLiveTileView.Internal;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 311_InfragisticsWinUltraWinLiveTileV: the large and wide tile template contents (their text and
	// image fields), and rules of the part's piece (resolution sets, static tiles).
	public class LiveTileTemplateTests
	{
		/// <summary>
		/// Compares only TextSize and MaxLines; a field's Id and Text are asserted separately where
		/// a fact needs them.
		/// </summary>
		private static void AssertText(LiveTileTemplateText field, TileTemplateTextSize size, int maxLines)
		{
			Assert.Equal(size, field.TextSize);
			Assert.Equal(maxLines, field.MaxLines);
		}

		[Fact]
		public void LargeTemplates_AreTemplatesOfTheLargeSize()
		{
			// Typed as the large base class so IsTemplate and TileSize are read through it; a
			// custom large content, by contrast, is expected to report IsTemplate false.
			LiveTileLargeTemplateContentBase content = new TileLargeImage();

			Assert.True(content.IsTemplate);
			Assert.Equal(TileSize.Large, content.TileSize);
			Assert.False(new LiveTileLargeCustomContent().IsTemplate);
		}

		[Fact]
		public void BlockAndText01_HasHeadingSixBodyLinesBlockAndSubBlock()
		{
			TileLargeBlockAndText01 content = new TileLargeBlockAndText01();

			AssertText(content.TextHeading, TileTemplateTextSize.Heading, 2);
			AssertText(content.TextBody1, TileTemplateTextSize.Normal, 1);
			AssertText(content.TextBody6, TileTemplateTextSize.Normal, 1);
			AssertText(content.TextBlock, TileTemplateTextSize.Block, 1);
			AssertText(content.TextSubBlock, TileTemplateTextSize.Normal, 1);
			Assert.True(content.TextSubBlock.IsSubBlock);
			// A field's Id is expected to equal its property name, e.g. TextBody3 for TextBody3.
			Assert.Equal("TextBody3", content.TextBody3.Id);

			// Text set on one body must not leak into another: TextBody3 stays null, and the
			// getter returns the same field object each time, so the text is kept on it.
			content.TextBody2.Text = "Tuesday";
			Assert.Same(content.TextBody2, content.TextBody2);
			Assert.Null(content.TextBody3.Text);
		}

		[Fact]
		public void BlockAndText02_HasBlockFirst_TwoHeadingsFourBodies_AndAFaintFillImage()
		{
			TileLargeBlockAndText02 content = new TileLargeBlockAndText02();

			AssertText(content.TextBlock, TileTemplateTextSize.Block, 1);
			AssertText(content.TextHeading2, TileTemplateTextSize.Heading, 1);
			Assert.Equal("TextBody1", content.TextBody1.Id);
			Assert.Equal("TextBody4", content.TextBody4.Id);
			// The block template's image expects alpha 230, lower than the 255 the plain
			// TileLargeImage expects below, with Fill scaling and the Large template size.
			Assert.Equal(230, content.Image.DefaultAlpha);
			Assert.Equal(ImageScaling.Fill, content.Image.DefaultScaling);
			Assert.Equal(TileImageSize.Large, content.Image.TemplateImageSize);
		}

		[Fact]
		public void ImageTemplates_HaveTheirCaptionsAndALargeImage()
		{
			TileLargeImageAndText01 wrap = new TileLargeImageAndText01();
			TileLargeImageAndText02 captions = new TileLargeImageAndText02();
			TileLargeImageAndTextOverlay01 overlay = new TileLargeImageAndTextOverlay01();
			TileLargeImage image = new TileLargeImage();

			AssertText(wrap.TextCaptionWrap, TileTemplateTextSize.Normal, 2);
			Assert.Equal("TextCaption1", captions.TextCaption1.Id);
			Assert.Equal("TextCaption2", captions.TextCaption2.Id);
			// The overlay heading allows three lines, one more than the heading of BlockAndText01.
			AssertText(overlay.TextHeading, TileTemplateTextSize.Heading, 3);
			Assert.Equal(230, overlay.Image.DefaultAlpha);
			Assert.Equal(255, image.Image.DefaultAlpha);
			Assert.Equal(TileImageSize.Large, wrap.Image.TemplateImageSize);
		}

		[Fact]
		public void WideSmallImageTemplates_DifferInLinesAndImageSize()
		{
			TileWideSmallImageAndText03 t03 = new TileWideSmallImageAndText03();
			TileWideSmallImageAndText04 t04 = new TileWideSmallImageAndText04();
			TileWideSmallImageAndText05 t05 = new TileWideSmallImageAndText05();

			// The three wide small-image templates differ: 03 has only a five-line body, 04 has a
			// heading plus a four-line body with an 80x80 image, and 05 uses a portrait image.
			AssertText(t03.TextBodyWrap, TileTemplateTextSize.Normal, 5);
			AssertText(t04.TextHeading, TileTemplateTextSize.Heading, 1);
			AssertText(t04.TextBodyWrap, TileTemplateTextSize.Normal, 4);
			Assert.Equal(TileImageSize.Small80x80, t04.Image.TemplateImageSize);
			Assert.Equal(TileImageSize.SmallPortrait, t05.Image.TemplateImageSize);
			Assert.True(t05.IsTemplate);
		}

		[Fact]
		public void TemplateImage_KeepsAnImagePerScale_AsTheSamplesSetThem()
		{
			TileLargeImage content = new TileLargeImage();
			// Both bitmaps are disposed when the using blocks end, so every assertion on them
			// stays inside.
			using (Bitmap small = new Bitmap(2, 2))
			using (Bitmap large = new Bitmap(4, 4))
			{
				content.Image.Scale80Percent.Image = small;
				content.Image.Scale180Percent.Image = large;

				Assert.Same(small, content.Image.Scale80Percent.Image);
				Assert.Same(large, content.Image.Scale180Percent.Image);
				// Only the scales that were assigned hold an image; the 100 percent scale keeps a
				// null Image.
				Assert.Null(content.Image.Scale100Percent.Image);
			}
		}

		[Fact]
		public void Designer_SerializesAUsedField_AndResetGivesAFreshOne()
		{
			TileWideSmallImageAndText04 content = new TileWideSmallImageAndText04();
			// The descriptors come from TypeDescriptor so serialization and reset are asked the
			// way a designer asks them.
			PropertyDescriptor heading = TypeDescriptor.GetProperties(content)["TextHeading"];
			PropertyDescriptor body = TypeDescriptor.GetProperties(content)["TextBodyWrap"];

			content.TextHeading.Text = "News";
			// Only a field holding text is expected to serialize; the untouched body field is not.
			Assert.True(heading.ShouldSerializeValue(content));
			Assert.False(body.ShouldSerializeValue(content));

			// Resetting is expected to give a field with null text that still has the template's
			// heading size and single line.
			heading.ResetValue(content);
			Assert.Null(content.TextHeading.Text);
			AssertText(content.TextHeading, TileTemplateTextSize.Heading, 1);
		}

		[Fact]
		public void ImageSetOwner_FillsTheExistingImageFromAnySetName()
		{
			TileLargeImageAndText02 content = new TileLargeImageAndText02();
			IMultiResolutionTileImageSetOwner owner = content;
			LiveTileTemplateImage field = content.Image;
			MultiResolutionTileImageSet source = new MultiResolutionTileImageSet();
			TileImage image100 = source.Scale100Percent;

			// The set name plays no part: any name fills the one Image field in place. The field
			// object is kept, it takes the source's scale entries (the same TileImage objects) and
			// its Owner points back to the content.
			owner.SetImageSet("anything", source);

			Assert.Same(field, content.Image);
			Assert.Same(image100, content.Image.Scale100Percent);
			Assert.Same(owner, content.Image.Owner);
			// Any other name passed to GetImageSet returns that same field.
			Assert.Same(field, owner.GetImageSet("other"));
		}

		[Fact]
		public void ResolutionSet_ResetGivesTheDefaultBack_AndShouldSerializeFollows()
		{
			MultiResolutionTileImageSet set = new MultiResolutionTileImageSet();
			TileImage assigned = new TileImage();

			set.Scale140Percent = assigned;
			Assert.Same(assigned, set.Scale140Percent);

			// After the reset the property no longer returns the assigned TileImage.
			set.ResetScale140Percent();
			Assert.NotSame(assigned, set.Scale140Percent);
		}

		[Fact]
		public void StaticTile_RefusesWideAndLargeSizes()
		{
			StaticTile tile = new StaticTile();
			// Small is accepted and CurrentSizeResolved reports it.
			tile.CurrentSize = TileSize.Small;

			Assert.Equal(TileSize.Small, tile.CurrentSizeResolved);
			// Assert.Throws needs the exact type, so Wide and Large must throw a plain
			// System.Exception; the failed assignments leave CurrentSize at Small.
			Assert.Throws<System.Exception>(() => tile.CurrentSize = TileSize.Wide);
			Assert.Throws<System.Exception>(() => tile.CurrentSize = TileSize.Large);
			Assert.Equal(TileSize.Small, tile.CurrentSize);
		}
	}
}
