// Stand-in for the vendor control library (not its code): the font and brush text is written with.
using Infragistics.Documents.Reports.Graphics;

namespace Infragistics.Documents.Reports.Report.Text
{
	public class Style
	{
		public Style(Font font, Brush brush)
		{
			this.Font = font;
			this.Brush = brush;
		}

		public Font Font { get; private set; }
		public Brush Brush { get; private set; }

		public FontVariant FontVariant { get; set; }

		/// <summary>Marks the style as shared; the stand-in keeps it as it is.</summary>
		public void Seal()
		{
		}
	}
}
