// Stand-in for the vendor control library (not its code): drawing settings of the library's elements; holds the process-wide check box glyphs.
namespace Infragistics.Win
{
	public class UIElementDrawParams
	{
		public static ImageGlyphInfo CheckBoxGlyphInfo { get; set; }

		public System.Drawing.Graphics Graphics { get; set; }
		public System.Drawing.Rectangle ElementDrawingRect { get; set; }
		public AppearanceData AppearanceData;

		/// <summary>A new pen of the color (the stand-in caches no pens).</summary>
		public System.Drawing.Pen GetPen(DrawCache.PenType penType, System.Drawing.Color color)
		{
			return new System.Drawing.Pen(color);
		}
	}
}
