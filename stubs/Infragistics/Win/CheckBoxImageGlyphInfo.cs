// Stand-in for the vendor control library (not its code): check box glyphs given as one image for each check state in each visual state.
using System.Drawing;

namespace Infragistics.Win
{
	public class CheckBoxImageGlyphInfo : GlyphInfoBase
	{
		/// <summary>The images in the order given: for Disabled, Normal, MouseOver, Pressed and PressedAndOver, each unchecked, checked and indeterminate.</summary>
		public CheckBoxImageGlyphInfo(Size glyphSize,
			Image disabledUnchecked, Image disabledChecked, Image disabledIndeterminate,
			Image normalUnchecked, Image normalChecked, Image normalIndeterminate,
			Image mouseOverUnchecked, Image mouseOverChecked, Image mouseOverIndeterminate,
			Image pressedUnchecked, Image pressedChecked, Image pressedIndeterminate,
			Image pressedAndOverUnchecked, Image pressedAndOverChecked, Image pressedAndOverIndeterminate)
		{
			this.GlyphSize = glyphSize;
			this.Images = Copies(disabledUnchecked, disabledChecked, disabledIndeterminate, normalUnchecked, normalChecked, normalIndeterminate,
				mouseOverUnchecked, mouseOverChecked, mouseOverIndeterminate, pressedUnchecked, pressedChecked, pressedIndeterminate,
				pressedAndOverUnchecked, pressedAndOverChecked, pressedAndOverIndeterminate);
		}

		public Size GlyphSize { get; private set; }

		/// <summary>Copies of the fifteen images given to the constructor, in their order.</summary>
		internal Image[] Images { get; private set; }

		/// <summary>Copies of the images: the glyph keeps its own, as callers may dispose theirs once it is made.</summary>
		private static Image[] Copies(params Image[] images)
		{
			return System.Array.ConvertAll(images, image => image == null ? null : (Image)image.Clone());
		}

		/// <summary>The image for a visual state (0 Disabled, 1 Normal, 2 MouseOver, 3 Pressed, 4 PressedAndOver) and check state.</summary>
		internal Image GetImage(int visualState, System.Windows.Forms.CheckState checkState)
		{
			int state = checkState == System.Windows.Forms.CheckState.Checked ? 1 : checkState == System.Windows.Forms.CheckState.Indeterminate ? 2 : 0;
			return this.Images[visualState * 3 + state];
		}
	}
}
