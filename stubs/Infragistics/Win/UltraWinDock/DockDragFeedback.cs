// Stand-in for the vendor control library (not its code): what shows while a pane is dragged: an outline of where the pane goes (four thin windows) and, for the drag styles with indicators, an indicator at each side of the host (let go over one, the pane docks on that side).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
	internal class DockDragFeedback : IDisposable
	{
		private const int Thickness = 3;
		private const int IndicatorSize = 32;
		private readonly Form owner;
		private readonly Form[] edges = new Form[4];
		private readonly Dictionary<DockedLocation, Form> indicators = new Dictionary<DockedLocation, Form>();
		private DockedLocation? hot;

		/// <summary>The outline's windows; with a host rectangle (on the screen), an indicator near the middle of each of its sides.</summary>
		public DockDragFeedback(Form owner, Rectangle host)
		{
			this.owner = owner;
			for (int i = 0; i < this.edges.Length; i++)
				this.edges[i] = this.NewWindow(SystemColors.Highlight);
			if (host.IsEmpty)
				return;
			int middleX = host.Left + (host.Width - IndicatorSize) / 2, middleY = host.Top + (host.Height - IndicatorSize) / 2;
			this.AddIndicator(DockedLocation.DockedLeft, new Point(host.Left + 8, middleY));
			this.AddIndicator(DockedLocation.DockedRight, new Point(host.Right - 8 - IndicatorSize, middleY));
			this.AddIndicator(DockedLocation.DockedTop, new Point(middleX, host.Top + 8));
			this.AddIndicator(DockedLocation.DockedBottom, new Point(middleX, host.Bottom - 8 - IndicatorSize));
		}

		private Form NewWindow(Color color)
		{
			return new Form { FormBorderStyle = FormBorderStyle.None, ShowInTaskbar = false, StartPosition = FormStartPosition.Manual, TopMost = true, BackColor = color, Owner = this.owner };
		}

		private void AddIndicator(DockedLocation side, Point location)
		{
			Form indicator = this.NewWindow(SystemColors.Window);
			indicator.Bounds = new Rectangle(location, new Size(IndicatorSize, IndicatorSize));
			indicator.Paint += (sender, e) => PaintIndicator(e.Graphics, side, this.hot == side);
			this.indicators[side] = indicator;
			indicator.Show();
		}

		/// <summary>A framed box with an arrow pointing to its side, filled while the mouse is over it.</summary>
		private static void PaintIndicator(Graphics graphics, DockedLocation side, bool hot)
		{
			Rectangle box = new Rectangle(0, 0, IndicatorSize - 1, IndicatorSize - 1);
			graphics.FillRectangle(hot ? SystemBrushes.Highlight : SystemBrushes.Window, box);
			graphics.DrawRectangle(SystemPens.ControlDarkDark, box);
			int c = IndicatorSize / 2, a = IndicatorSize / 4;
			Point[] arrow;
			switch (side)
			{
				case DockedLocation.DockedLeft: arrow = new[] { new Point(c - a, c), new Point(c + a, c - a), new Point(c + a, c + a) }; break;
				case DockedLocation.DockedRight: arrow = new[] { new Point(c + a, c), new Point(c - a, c - a), new Point(c - a, c + a) }; break;
				case DockedLocation.DockedTop: arrow = new[] { new Point(c, c - a), new Point(c - a, c + a), new Point(c + a, c + a) }; break;
				default: arrow = new[] { new Point(c, c + a), new Point(c - a, c - a), new Point(c + a, c - a) }; break;
			}
			graphics.FillPolygon(hot ? SystemBrushes.HighlightText : SystemBrushes.Highlight, arrow);
		}

		/// <summary>The side of the indicator under the screen point, or null.</summary>
		public DockedLocation? IndicatorAt(Point screenPoint)
		{
			return this.indicators.Where(p => p.Value.Bounds.Contains(screenPoint)).Select(p => (DockedLocation?)p.Key).FirstOrDefault();
		}

		/// <summary>Shows the outline around the rectangle (on the screen) and marks the indicator the mouse is over.</summary>
		public void Show(Rectangle outline, DockedLocation? hotSide)
		{
			Rectangle[] parts =
			{
				new Rectangle(outline.Left, outline.Top, outline.Width, Thickness),
				new Rectangle(outline.Left, outline.Bottom - Thickness, outline.Width, Thickness),
				new Rectangle(outline.Left, outline.Top, Thickness, outline.Height),
				new Rectangle(outline.Right - Thickness, outline.Top, Thickness, outline.Height),
			};
			for (int i = 0; i < parts.Length; i++)
			{
				this.edges[i].Bounds = parts[i];
				if (!this.edges[i].Visible)
					this.edges[i].Show();
			}
			if (hotSide == this.hot)
				return;
			foreach (DockedLocation? side in new[] { this.hot, hotSide })
				if (side != null)
					this.indicators[side.Value].Invalidate();
			this.hot = hotSide;
		}

		public void Dispose()
		{
			foreach (Form form in this.edges.Concat(this.indicators.Values))
				form.Dispose();
		}
	}
}
