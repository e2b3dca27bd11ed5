// Stand-in for the vendor control library (not its code): an area drawn on with GDI+.
using System;
using System.Drawing;

namespace Infragistics.Documents.Reports.Report
{
	/// <summary>What is drawn goes on a bitmap of the canvas's size (at 96 dots per inch) that the report shows.</summary>
	internal class CanvasElement : ReportElement, ICanvas
	{
		internal Bitmap Bitmap { get; private set; }

		public Infragistics.Documents.Reports.Graphics.Pen Pen { get; set; }
		public Infragistics.Documents.Reports.Graphics.Brush Brush { get; set; }
		public Infragistics.Documents.Reports.Graphics.Font Font { get; set; }
		private Infragistics.Documents.Reports.Graphics.PaintMode? shapeMode;

		/// <summary>The drawing calls paint with GDI+ on the canvas bitmap; a canvas with no size set takes the width of a Letter page.</summary>
		private void Paint(Infragistics.Documents.Reports.Graphics.PaintMode mode, System.Action<System.Drawing.Graphics, System.Drawing.Pen, System.Drawing.Brush> paint)
		{
			if (this.Bitmap == null && this.Width == null && this.Height == null)
			{
				this.Width = new FixedWidth(540);
				this.Height = new FixedHeight(620);
			}
			mode = this.shapeMode ?? mode;
			using (System.Drawing.Graphics g = this.CreateGraphics())
			using (System.Drawing.Pen pen = new System.Drawing.Pen(this.Pen != null ? this.Pen.Color.Native : System.Drawing.Color.Black, this.Pen != null ? this.Pen.Width : 1))
			using (System.Drawing.Brush brush = new System.Drawing.SolidBrush(ColorOf(this.Brush)))
				paint(g, mode == Infragistics.Documents.Reports.Graphics.PaintMode.Fill ? null : pen, mode == Infragistics.Documents.Reports.Graphics.PaintMode.Stroke ? null : brush);
		}

		private static System.Drawing.Color ColorOf(Infragistics.Documents.Reports.Graphics.Brush brush)
		{
			Infragistics.Documents.Reports.Graphics.SolidColorBrush solid = brush as Infragistics.Documents.Reports.Graphics.SolidColorBrush;
			Infragistics.Documents.Reports.Graphics.LinearGradientBrush linear = brush as Infragistics.Documents.Reports.Graphics.LinearGradientBrush;
			Infragistics.Documents.Reports.Graphics.HatchBrush hatch = brush as Infragistics.Documents.Reports.Graphics.HatchBrush;
			return solid != null ? solid.Color.Native : linear != null ? linear.Color1.Native : hatch != null ? hatch.ForeColor.Native : System.Drawing.Color.Black;
		}

		public void DrawRectangle(float x, float y, float width, float height, Infragistics.Documents.Reports.Graphics.PaintMode mode)
		{
			this.Paint(mode, (g, pen, brush) =>
			{
				if (brush != null) g.FillRectangle(brush, x, y, width, height);
				if (pen != null) g.DrawRectangle(pen, x, y, width, height);
			});
		}

		public void FillRectangle(float x, float y, float width, float height)
		{
			this.DrawRectangle(x, y, width, height, Infragistics.Documents.Reports.Graphics.PaintMode.Fill);
		}

		public void DrawEllipse(float x, float y, float width, float height, Infragistics.Documents.Reports.Graphics.PaintMode mode)
		{
			this.Paint(mode, (g, pen, brush) =>
			{
				if (brush != null) g.FillEllipse(brush, x, y, width, height);
				if (pen != null) g.DrawEllipse(pen, x, y, width, height);
			});
		}

		public void DrawEllipse(float x, float y, float width, float height)
		{
			this.DrawEllipse(x, y, width, height, Infragistics.Documents.Reports.Graphics.PaintMode.Stroke);
		}

		public void DrawLine(float x1, float y1, float x2, float y2)
		{
			this.Paint(Infragistics.Documents.Reports.Graphics.PaintMode.Stroke, (g, pen, brush) => g.DrawLine(pen ?? System.Drawing.Pens.Black, x1, y1, x2, y2));
		}

		public void DrawString(float x, float y, string text)
		{
			System.Drawing.Font font = this.Font != null ? this.Font.ToNative() : System.Drawing.SystemFonts.DefaultFont;
			this.Paint(Infragistics.Documents.Reports.Graphics.PaintMode.Fill, (g, pen, brush) => g.DrawString(text, font, brush ?? System.Drawing.Brushes.Black, x, y));
		}

		public void StartShape(Infragistics.Documents.Reports.Graphics.PaintMode mode)
		{
			this.shapeMode = mode;
		}

		public void EndShape()
		{
			this.shapeMode = null;
		}

		/// <summary>Links on a canvas are not written by the stand-in.</summary>
		public void StartHyperlink(int page, float x, float y)
		{
		}

		public void AddHyperlinkArea(float x, float y, float width, float height)
		{
		}

		public void EndHyperlink()
		{
		}

		public System.Drawing.Graphics CreateGraphics()
		{
			if (this.Bitmap == null)
			{
				FixedWidth width = this.Width as FixedWidth;
				FixedHeight height = this.Height as FixedHeight;
				this.Bitmap = new Bitmap(Math.Max(1, (int)Math.Ceiling((width == null ? 13 : width.Value) * 96 / 72)),
					Math.Max(1, (int)Math.Ceiling((height == null ? 13 : height.Value) * 96 / 72)));
			}
			System.Drawing.Graphics graphics = System.Drawing.Graphics.FromImage(this.Bitmap);
			graphics.PageUnit = GraphicsUnit.Point;
			return graphics;
		}
	}
}
