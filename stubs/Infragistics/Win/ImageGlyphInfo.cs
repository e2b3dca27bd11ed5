// Stand-in for the vendor control library (not its code): glyphs (e.g. check boxes) taken from cells of one bitmap.
using System.Drawing;

namespace Infragistics.Win
{
	public class ImageGlyphInfo : GlyphInfoBase
	{
		public ImageGlyphInfo(GlyphType glyphType, Size glyphSize, Bitmap glyphs)
		{
			this.GlyphType = glyphType;
			this.GlyphSize = glyphSize;
			this.Glyphs = glyphs;
		}

		public GlyphType GlyphType { get; private set; }
		public Size GlyphSize { get; private set; }
		public Bitmap Glyphs { get; private set; }
	}
}
