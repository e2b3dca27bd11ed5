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
			this.Images = new[] { disabledUnchecked, disabledChecked, disabledIndeterminate, normalUnchecked, normalChecked, normalIndeterminate,
				mouseOverUnchecked, mouseOverChecked, mouseOverIndeterminate, pressedUnchecked, pressedChecked, pressedIndeterminate,
				pressedAndOverUnchecked, pressedAndOverChecked, pressedAndOverIndeterminate };
		}

		public Size GlyphSize { get; private set; }

		/// <summary>The fifteen images as given to the constructor.</summary>
		internal Image[] Images { get; private set; }
	}
}
