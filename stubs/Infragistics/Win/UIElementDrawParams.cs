// Stand-in for the vendor control library (not its code): drawing settings of the library's elements; holds the process-wide check box glyphs.
namespace Infragistics.Win
{
	public class UIElementDrawParams
	{
		public static ImageGlyphInfo CheckBoxGlyphInfo { get; set; }

		/// <summary>The library's own glyph looks (the stand-in draws none of them itself).</summary>
		private sealed class BuiltInGlyphInfo : GlyphInfoBase
		{
			public BuiltInGlyphInfo(string name)
			{
				this.name = name;
			}

			private readonly string name;

			public override string ToString()
			{
				return this.name;
			}
		}

		public static GlyphInfoBase StandardCheckBoxGlyphInfo { get; } = new BuiltInGlyphInfo("StandardCheckBox");
		public static GlyphInfoBase StandardRadioButtonGlyphInfo { get; } = new BuiltInGlyphInfo("StandardRadioButton");
		public static GlyphInfoBase Office2007CheckBoxGlyphInfo { get; } = new BuiltInGlyphInfo("Office2007CheckBox");
		public static GlyphInfoBase Office2007RadioButtonGlyphInfo { get; } = new BuiltInGlyphInfo("Office2007RadioButton");
		public static GlyphInfoBase Office2010CheckBoxGlyphInfo { get; } = new BuiltInGlyphInfo("Office2010CheckBox");
		public static GlyphInfoBase Office2010RadioButtonGlyphInfo { get; } = new BuiltInGlyphInfo("Office2010RadioButton");

		public System.Drawing.Graphics Graphics { get; set; }
		/// <summary>The phase being drawn.</summary>
		public DrawPhase DrawPhase { get; set; }
		/// <summary>The element being drawn.</summary>
		public UIElement Element { get; set; }
		/// <summary>The font the element's text is drawn in.</summary>
		public System.Drawing.Font Font { get; set; }
		public System.Drawing.Rectangle ElementDrawingRect { get; set; }
		public AppearanceData AppearanceData;

		/// <summary>A new pen of the color (the stand-in caches no pens).</summary>
		public System.Drawing.Pen GetPen(DrawCache.PenType penType, System.Drawing.Color color)
		{
			return new System.Drawing.Pen(color);
		}
	}
}
