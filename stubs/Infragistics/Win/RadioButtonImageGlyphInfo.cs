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
			this.Images = new[] { disabledUnchecked, disabledChecked, normalUnchecked, normalChecked, mouseOverUnchecked, mouseOverChecked,
				pressedUnchecked, pressedChecked, pressedAndOverUnchecked, pressedAndOverChecked };
		}

		public Size GlyphSize { get; private set; }

		/// <summary>The ten images as given to the constructor.</summary>
		internal Image[] Images { get; private set; }
	}
}
