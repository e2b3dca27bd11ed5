// Stand-in for the vendor control library (not its code): an area drawn on with GDI+.
using System;
using System.Drawing;

namespace Infragistics.Documents.Reports.Report
{
	/// <summary>What is drawn goes on a bitmap of the canvas's size (at 96 dots per inch) that the report shows.</summary>
	internal class CanvasElement : ReportElement, ICanvas
	{
		internal Bitmap Bitmap { get; private set; }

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
