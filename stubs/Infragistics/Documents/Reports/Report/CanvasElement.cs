// Stand-in for the vendor control library (not its code): an area drawn on with the report's pens and brushes, or with GDI+.
using System;
using System.Collections.Generic;
using System.Drawing;

namespace Infragistics.Documents.Reports.Report
{
	/// <summary>
	/// The drawing calls keep their shapes (with the pen and brush current at each call) for the PDF writer; what is drawn
	/// with GDI+ goes on a bitmap of the canvas's size (at 96 dots per inch), or of a Letter page where no size is set.
	/// Positions are in points from the top left inside the paddings.
	/// </summary>
	internal class CanvasElement : ReportElement, ICanvas
	{
		internal Bitmap Bitmap { get; private set; }

		/// <summary>The shapes drawn, in order.</summary>
		internal readonly Shapes.ShapeCollection ShapeList = new Shapes.ShapeCollection();

		/// <summary>The links: the page (counted from 0) and point they go to, and the areas that open them.</summary>
		internal readonly List<Tuple<int, PointF, List<RectangleF>>> Links = new List<Tuple<int, PointF, List<RectangleF>>>();

		public Infragistics.Documents.Reports.Graphics.Pen Pen { get; set; }
		public Infragistics.Documents.Reports.Graphics.Brush Brush { get; set; }
		public Infragistics.Documents.Reports.Graphics.Font Font { get; set; }
		private Infragistics.Documents.Reports.Graphics.PaintMode? shapeMode;
		/// <summary>The one shape collected between StartShape and EndShape.</summary>
		private Shapes.Shape collected;
		private Tuple<int, PointF, List<RectangleF>> link;

		/// <summary>Keeps a shape with the current pen (unless it is only filled) and brush (unless it is only stroked); between StartShape and EndShape its outline joins the one collected shape instead.</summary>
		private void Paint(Infragistics.Documents.Reports.Graphics.PaintMode mode, Shapes.Shape shape, Action<Shapes.Shape> outline)
		{
			if (this.collected != null && outline != null)
			{
				outline(this.collected);
				return;
			}
			shape.Pen = mode == Infragistics.Documents.Reports.Graphics.PaintMode.Fill ? null : this.Pen ?? new Infragistics.Documents.Reports.Graphics.Pen(Infragistics.Documents.Reports.Graphics.Colors.Black);
			shape.Brush = mode == Infragistics.Documents.Reports.Graphics.PaintMode.Stroke ? null : this.Brush ?? new Infragistics.Documents.Reports.Graphics.SolidColorBrush(Infragistics.Documents.Reports.Graphics.Colors.Black);
			this.ShapeList.Add(shape);
		}

		/// <summary>How far down the shapes (their pens included) and the bitmap's drawing reach.</summary>
		internal float Bottom
		{
			get
			{
				float bottom = this.UsedPixels.Bottom * 72f / 96;
				foreach (Shapes.Shape shape in this.ShapeList)
					bottom = Math.Max(bottom, shape.Bottom + (shape.Pen != null ? shape.Pen.Width / 2 : 0));
				return bottom;
			}
		}

		/// <summary>The part of the bitmap drawn on, from its top left to the last pixel that isn't clear.</summary>
		internal Rectangle UsedPixels
		{
			get
			{
				if (this.Bitmap == null)
					return Rectangle.Empty;
				int right = 0, bottom = 0;
				System.Drawing.Imaging.BitmapData data = this.Bitmap.LockBits(new Rectangle(Point.Empty, this.Bitmap.Size), System.Drawing.Imaging.ImageLockMode.ReadOnly, System.Drawing.Imaging.PixelFormat.Format32bppArgb);
				int[] row = new int[data.Width];
				for (int y = 0; y < data.Height; y++)
				{
					System.Runtime.InteropServices.Marshal.Copy(data.Scan0 + y * data.Stride, row, 0, data.Width);
					for (int x = 0; x < row.Length; x++)
						if ((row[x] >> 24) != 0)
						{
							right = Math.Max(right, x + 1);
							bottom = y + 1;
						}
				}
				this.Bitmap.UnlockBits(data);
				return new Rectangle(0, 0, right, bottom);
			}
		}

		public void DrawRectangle(float x, float y, float width, float height, Infragistics.Documents.Reports.Graphics.PaintMode mode)
		{
			this.Paint(mode, new Shapes.Shape(Shapes.ShapeKind.Rectangle) { X = x, Y = y, Width = width, Height = height }, path =>
			{
				path.MoveTo(x, y);
				path.LineTo(x + width, y);
				path.LineTo(x + width, y + height);
				path.LineTo(x, y + height);
				path.ClosePath();
			});
		}

		public void FillRectangle(float x, float y, float width, float height)
		{
			this.DrawRectangle(x, y, width, height, Infragistics.Documents.Reports.Graphics.PaintMode.Fill);
		}

		public void DrawEllipse(float x, float y, float width, float height, Infragistics.Documents.Reports.Graphics.PaintMode mode)
		{
			this.Paint(mode, new Shapes.Shape(Shapes.ShapeKind.Ellipse) { X = x, Y = y, Width = width, Height = height }, path =>
			{
				// Four curves, a quarter of the ellipse each.
				float rx = width / 2, ry = height / 2, cx = x + rx, cy = y + ry, kx = rx * 0.5523f, ky = ry * 0.5523f;
				path.MoveTo(cx + rx, cy);
				path.CurveTo(cx + rx, cy + ky, cx + kx, cy + ry, cx, cy + ry);
				path.CurveTo(cx - kx, cy + ry, cx - rx, cy + ky, cx - rx, cy);
				path.CurveTo(cx - rx, cy - ky, cx - kx, cy - ry, cx, cy - ry);
				path.CurveTo(cx + kx, cy - ry, cx + rx, cy - ky, cx + rx, cy);
				path.ClosePath();
			});
		}

		public void DrawEllipse(float x, float y, float width, float height)
		{
			this.DrawEllipse(x, y, width, height, Infragistics.Documents.Reports.Graphics.PaintMode.Stroke);
		}

		public void DrawLine(float x1, float y1, float x2, float y2)
		{
			this.Paint(Infragistics.Documents.Reports.Graphics.PaintMode.Stroke, new Shapes.Shape(Shapes.ShapeKind.Line) { X1 = x1, Y1 = y1, X2 = x2, Y2 = y2 }, path =>
			{
				path.MoveTo(x1, y1);
				path.LineTo(x2, y2);
			});
		}

		/// <summary>The text's top left is at the point; it is written in the canvas's font with its brush.</summary>
		public void DrawString(float x, float y, string text)
		{
			this.Paint(Infragistics.Documents.Reports.Graphics.PaintMode.Fill, new Shapes.Shape(Shapes.ShapeKind.Label) { X = x, Y = y, Text = text, Font = this.Font }, null);
		}

		/// <summary>The shapes drawn until EndShape make one path, painted in the mode with the pen and brush current at EndShape.</summary>
		public void StartShape(Infragistics.Documents.Reports.Graphics.PaintMode mode)
		{
			this.shapeMode = mode;
			this.collected = new Shapes.Shape(Shapes.ShapeKind.Path);
		}

		public void EndShape()
		{
			Shapes.Shape shape = this.collected;
			this.collected = null;
			if (shape != null && this.shapeMode != null && shape.Steps.Count > 0)
			{
				// Its box (what a gradient brush spans) holds the points of its outline.
				float left = float.MaxValue, top = float.MaxValue, right = float.MinValue, bottom = float.MinValue;
				foreach (KeyValuePair<char, float[]> step in shape.Steps)
					for (int i = 0; i + 1 < step.Value.Length; i += 2)
					{
						left = Math.Min(left, step.Value[i]);
						right = Math.Max(right, step.Value[i]);
						top = Math.Min(top, step.Value[i + 1]);
						bottom = Math.Max(bottom, step.Value[i + 1]);
					}
				shape.X = left;
				shape.Y = top;
				shape.Width = right - left;
				shape.Height = bottom - top;
				this.Paint(this.shapeMode.Value, shape, null);
			}
			this.shapeMode = null;
		}

		/// <summary>The areas added until EndHyperlink open the page (counted from 0) at the point.</summary>
		public void StartHyperlink(int page, float x, float y)
		{
			this.link = Tuple.Create(page, new PointF(x, y), new List<RectangleF>());
			this.Links.Add(this.link);
		}

		public void AddHyperlinkArea(float x, float y, float width, float height)
		{
			if (this.link != null)
				this.link.Item3.Add(new RectangleF(x, y, width, height));
		}

		public void EndHyperlink()
		{
			this.link = null;
		}

		/// <summary>A GDI+ surface in points over the canvas's bitmap: the canvas's size, or a Letter page where none is set.</summary>
		public System.Drawing.Graphics CreateGraphics()
		{
			if (this.Bitmap == null)
			{
				FixedWidth width = this.Width as FixedWidth;
				FixedHeight height = this.Height as FixedHeight;
				this.Bitmap = new Bitmap(Math.Max(1, (int)Math.Ceiling((width == null ? 612 : width.Value) * 96 / 72)),
					Math.Max(1, (int)Math.Ceiling((height == null ? 792 : height.Value) * 96 / 72)));
			}
			System.Drawing.Graphics graphics = System.Drawing.Graphics.FromImage(this.Bitmap);
			graphics.PageUnit = GraphicsUnit.Point;
			return graphics;
		}
	}
}
