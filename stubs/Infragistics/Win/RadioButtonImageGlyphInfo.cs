// Stand-in for the vendor control library (not its code): option button glyphs given as one image for each check state in each visual state.
using System.Drawing;

namespace Infragistics.Win
{
	public class RadioButtonImageGlyphInfo : GlyphInfoBase
	{
		/// <summary>The images in the order given: for Disabled, Normal, MouseOver, Pressed and PressedAndOver, each unchecked and checked.</summary>
		public RadioButtonImageGlyphInfo(Size glyphSize,
			Image disabledUnchecked, Image disabledChecked,
			Image normalUnchecked, Image normalChecked,
			Image mouseOverUnchecked, Image mouseOverChecked,
			Image pressedUnchecked, Image pressedChecked,
			Image pressedAndOverUnchecked, Image pressedAndOverChecked)
		{
			this.GlyphSize = glyphSize;
			this.Images = Copies(disabledUnchecked, disabledChecked, normalUnchecked, normalChecked, mouseOverUnchecked, mouseOverChecked,
				pressedUnchecked, pressedChecked, pressedAndOverUnchecked, pressedAndOverChecked);
		}

		public Size GlyphSize { get; private set; }

		/// <summary>Copies of the ten images given to the constructor, in their order.</summary>
		internal Image[] Images { get; private set; }

		/// <summary>Copies of the images: the glyph keeps its own, as callers may dispose theirs once it is made.</summary>
		private static Image[] Copies(params Image[] images)
		{
			return System.Array.ConvertAll(images, image => image == null ? null : (Image)image.Clone());
		}

		/// <summary>The image for a visual state (0 Disabled, 1 Normal, 2 MouseOver, 3 Pressed, 4 PressedAndOver), checked or not.</summary>
		internal Image GetImage(int visualState, bool isChecked)
		{
			return this.Images[visualState * 2 + (isChecked ? 1 : 0)];
		}
	}
}
