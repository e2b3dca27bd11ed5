// Stand-in for the vendor control library (not its code): what a string is drawn with (graphics, text, font, brush, rectangle, format, orientation).
using System.Drawing;

namespace Infragistics.Win
{
	public struct DrawStringParameters
	{
		public DrawStringParameters(Graphics graphics, string text, Font font, Brush brush, RectangleF rectangle, StringFormat format, GdiDrawStringFlags flags, TextOrientationInfo textOrientation)
		{
			this.Graphics = graphics;
			this.Text = text;
			this.Font = font;
			this.Brush = brush;
			this.Rectangle = rectangle;
			this.Format = format;
			this.Flags = flags;
			this.TextOrientation = textOrientation;
		}

		public Graphics Graphics;
		public string Text;
		public Font Font;
		public Brush Brush;
		public RectangleF Rectangle;
		public StringFormat Format;
		public GdiDrawStringFlags Flags;
		public TextOrientationInfo TextOrientation;
	}
}
