// Stand-in for the vendor control library (not its code): a laid out page: the texts and images of its part of the report, drawn one under the other.
using System.Collections.Generic;
namespace Infragistics.Documents.Reports.Report.Projection
{
	internal class ProjectionPage : IProjectionPage
	{
		internal readonly List<ReportElement> Items = new List<ReportElement>();

		public float Width { get; set; }
		public float Height { get; set; }

		public void Draw(Infragistics.Documents.Reports.Graphics.Graphics graphics)
		{
			System.Drawing.Graphics g = graphics.Native;
			g.PageUnit = System.Drawing.GraphicsUnit.Point;
			g.FillRectangle(System.Drawing.Brushes.White, 0, 0, this.Width, this.Height);
			float y = 36;
			foreach (ReportElement item in this.Items)
			{
				Text.TextElement text = item as Text.TextElement;
				if (text == null)
					continue;
				System.Drawing.Font font = text.Style != null && text.Style.Font != null ? text.Style.Font.ToNative() : System.Drawing.SystemFonts.DefaultFont;
				y += text.Margins.Top;
				g.DrawString(text.Content, font, System.Drawing.Brushes.Black, new System.Drawing.RectangleF(36, y, this.Width - 72, this.Height - y));
				y += g.MeasureString(text.Content, font, (int)(this.Width - 72)).Height + text.Margins.Bottom;
			}
		}
	}
}
