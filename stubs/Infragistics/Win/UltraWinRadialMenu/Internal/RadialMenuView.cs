// Stand-in for the vendor control library (not its code): draws a radial menu on its control, plainly (its tools as wedges with image and text round a centre button, drill-down buttons in the outer ring, colour wells, a numeric gauge's track, tick marks and needle, and the tools' key tips while it has the focus), with the menu's settings and appearances, and turns clicks and keys into the menu's actions.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Windows.Forms;
using Infragistics.Win.KeyTips;
using Infragistics.Win.UltraWinRadialMenu.Shared;

namespace Infragistics.Win.UltraWinRadialMenu.Internal
{
	internal class RadialMenuView
	{
		private readonly UltraRadialMenu menu;
		private readonly Control control;
		private readonly HashSet<AppearanceBase> watched = new HashSet<AppearanceBase>();

		internal RadialMenuView(UltraRadialMenu menu, Control control)
		{
			this.menu = menu;
			this.control = control;
			control.Paint += this.OnPaint;
			control.MouseClick += this.OnMouseClick;
			control.KeyPress += this.OnKeyPress;
			control.GotFocus += (s, e) => control.Invalidate();
			control.LostFocus += (s, e) => control.Invalidate();
			control.MouseEnter += this.OnMouseEnter;
		}

		/// <summary>Notes the control that has the keyboard as the pointer comes over the menu, so that the menu can give it back as it closes.</summary>
		private void OnMouseEnter(object sender, EventArgs e)
		{
			Control focused = this.control.FindForm();
			while (focused != null && !focused.Focused)
			{
				Control inner = null;
				foreach (Control child in focused.Controls)
					if (child.ContainsFocus)
						inner = child;
				focused = inner;
			}
			if (focused != null && focused != this.control)
				this.menu.KeyboardOwner = focused;
		}

		/// <summary>Escape goes back a level, else collapses the menu (the keyboard goes back to the control that had it); a tool's key tip (a key of the shown level) activates the tool (drills into it when it has a level, else clicks it).</summary>
		private void OnKeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == (char)Keys.Escape)
			{
				if (this.menu.CanNavigateBack)
					this.menu.ClickCenterButton();
				else
				{
					this.menu.Expanded = false;
					this.menu.ReturnKeyboard();
				}
				e.Handled = true;
				return;
			}
			if (!this.menu.Expanded)
				return;
			foreach (KeyValuePair<IKeyTipProvider, RadialMenuTool> tip in this.KeyTips())
				if (string.Equals(tip.Key.KeyTipValue, e.KeyChar.ToString(), StringComparison.OrdinalIgnoreCase) && tip.Key.IsEnabled)
				{
					tip.Key.Activate();
					e.Handled = true;
					return;
				}
		}

		/// <summary>The key tips of the shown level's tools that have one.</summary>
		private List<KeyValuePair<IKeyTipProvider, RadialMenuTool>> KeyTips()
		{
			List<KeyValuePair<IKeyTipProvider, RadialMenuTool>> tips = new List<KeyValuePair<IKeyTipProvider, RadialMenuTool>>();
			if (this.Gauge == null)
				foreach (KeyValuePair<WedgeSpanInfo, RadialMenuTool> pair in this.Layout())
					if (!string.IsNullOrEmpty(pair.Value.KeyTip))
						tips.Add(new KeyValuePair<IKeyTipProvider, RadialMenuTool>(new ToolKeyTipProvider(pair.Value, pair.Key.StartingWedgeIndex), pair.Value));
			return tips;
		}

		private MenuMetrics<GraphicsPathBuilder> Metrics
		{
			get { return this.menu.MenuSettings.Metrics; }
		}

		private int WedgeCount
		{
			get { return Math.Max(1, this.menu.MenuSettings.WedgeCount); }
		}

		/// <summary>The gauge the shown level is (a numeric tool's level holds it), or null.</summary>
		private RadialMenuNumericGaugeTool Gauge
		{
			get
			{
				foreach (RadialMenuTool tool in this.menu.CenterTool.Tools)
					if (tool is RadialMenuNumericGaugeTool && tool.Visible)
						return (RadialMenuNumericGaugeTool)tool;
				return null;
			}
		}

		/// <summary>The wedges of the shown level's visible tools: a tool takes its VisiblePosition when that wedge is free, the others the first free wedges in order.</summary>
		internal List<KeyValuePair<WedgeSpanInfo, RadialMenuTool>> Layout()
		{
			int count = this.WedgeCount;
			bool[] taken = new bool[count];
			List<KeyValuePair<WedgeSpanInfo, RadialMenuTool>> result = new List<KeyValuePair<WedgeSpanInfo, RadialMenuTool>>();
			List<RadialMenuTool> rest = new List<RadialMenuTool>();
			foreach (RadialMenuTool tool in this.menu.CenterTool.Tools)
			{
				if (!tool.Visible)
					continue;
				if (tool.VisiblePosition >= 0 && tool.VisiblePosition < count && Take(taken, tool.VisiblePosition, Span(tool, count)))
					result.Add(new KeyValuePair<WedgeSpanInfo, RadialMenuTool>(new WedgeSpanInfo(tool.VisiblePosition, Span(tool, count)), tool));
				else
					rest.Add(tool);
			}
			foreach (RadialMenuTool tool in rest)
				for (int i = 0; i < count; i++)
					if (Take(taken, i, Span(tool, count)))
					{
						result.Add(new KeyValuePair<WedgeSpanInfo, RadialMenuTool>(new WedgeSpanInfo(i, Span(tool, count)), tool));
						break;
					}
			return result;
		}

		private static int Span(RadialMenuTool tool, int count)
		{
			return Math.Max(1, Math.Min(tool.WedgeSpanResolved, count));
		}

		private static bool Take(bool[] taken, int start, int span)
		{
			for (int i = 0; i < span; i++)
				if (taken[(start + i) % taken.Length])
					return false;
			for (int i = 0; i < span; i++)
				taken[(start + i) % taken.Length] = true;
			return true;
		}

		private static GraphicsPath Path(MenuMetrics<GraphicsPathBuilder>.WedgeMetrics wedge, WedgeParts part)
		{
			return wedge.GetWedgePath(part).Path;
		}

		private MenuMetrics<GraphicsPathBuilder>.WedgeMetrics GaugeMetrics(RadialMenuNumericGaugeTool gauge)
		{
			return this.Metrics.GetWedgeMetrics(new WedgeSpanInfo(0, this.WedgeCount), RadialMenuUtilities.GetTickMarkValues(gauge));
		}

		private static bool InEllipse(RectangleF rect, PointF point)
		{
			if (rect.Width <= 0 || rect.Height <= 0)
				return false;
			double x = (point.X - (rect.Left + rect.Width / 2)) / (rect.Width / 2);
			double y = (point.Y - (rect.Top + rect.Height / 2)) / (rect.Height / 2);
			return x * x + y * y <= 1;
		}

		/// <summary>A click on the centre button goes back or expands/collapses; on a wedge's drill-down button it opens the tool's level; on a wedge it clicks the tool; on a gauge it picks the value at that angle.</summary>
		private void OnMouseClick(object sender, MouseEventArgs e)
		{
			if (e.Button != MouseButtons.Left)
				return;
			PointF point = e.Location;
			MenuMetrics<GraphicsPathBuilder> metrics = this.Metrics;
			if (InEllipse(metrics.CenterButtonRect, point))
			{
				this.menu.ClickCenterButton();
				return;
			}
			if (!this.menu.Expanded || !InEllipse(metrics.OuterRect, point))
				return;
			RadialMenuNumericGaugeTool gauge = this.Gauge;
			if (gauge != null)
			{
				if (!InEllipse(metrics.InnerRect, point))
					return;
				MenuMetrics<GraphicsPathBuilder>.WedgeMetrics.NumericGaugeMetricsInfo info = this.GaugeMetrics(gauge).NumericGaugeMetrics;
				int? value = info.GetValueFromAngle((float)MenuMetrics<GraphicsPathBuilder>.GetAngleInRadiansFromPoint(metrics.OuterRect, point));
				if (value != null)
					gauge.Value = value.Value;
				return;
			}
			foreach (KeyValuePair<WedgeSpanInfo, RadialMenuTool> pair in this.Layout())
			{
				MenuMetrics<GraphicsPathBuilder>.WedgeMetrics wedge = metrics.GetWedgeMetrics(pair.Key);
				RadialMenuTool tool = pair.Value;
				if (!Path(wedge, WedgeParts.Wedge).IsVisible(point))
					continue;
				if (!tool.EnabledResolved)
					return;
				if (!InEllipse(metrics.InnerRect, point))
				{
					if (tool.ShouldShowDrillDownButton())
						tool.PerformDrillDown(true);
					return;
				}
				tool.PerformToolClick();
				return;
			}
		}

		private void Watch(AppearanceBase appearance)
		{
			if (appearance != null && this.watched.Add(appearance))
				appearance.Changed += (s, e) => this.control.Invalidate();
		}

		private Color Back(Appearance appearance, Color fallback)
		{
			this.Watch(appearance);
			return appearance == null || appearance.BackColor.IsEmpty ? fallback : appearance.BackColor;
		}

		private Color Fore(Appearance appearance, Color fallback)
		{
			this.Watch(appearance);
			return appearance == null || appearance.ForeColor.IsEmpty ? fallback : appearance.ForeColor;
		}

		private Color Border(Appearance appearance, Color fallback)
		{
			this.Watch(appearance);
			return appearance == null || appearance.BorderColor.IsEmpty ? fallback : appearance.BorderColor;
		}

		private Image ImageOf(Appearance appearance)
		{
			this.Watch(appearance);
			if (appearance == null)
				return null;
			Image image = appearance.Image as Image;
			if (image == null && appearance.Image is int && this.menu.ImageList != null && (int)appearance.Image >= 0 && (int)appearance.Image < this.menu.ImageList.Images.Count)
				image = this.menu.ImageList.Images[(int)appearance.Image];
			return image;
		}

		/// <summary>The colour beneath the menu's corners: that of the owner's control under the menu's centre.</summary>
		private Color Backdrop()
		{
			Control parent = this.control.Parent;
			if (parent == null)
				return SystemColors.Control;
			Point center = this.control.PointToScreen(new Point(this.control.Width / 2, this.control.Height / 2));
			Control under = parent;
			for (bool deeper = true; deeper; )
			{
				deeper = false;
				Point local = under.PointToClient(center);
				foreach (Control child in under.Controls)
					if (child != this.control && child.Visible && child.Bounds.Contains(local))
					{
						under = child;
						deeper = true;
						break;
					}
			}
			return under.BackColor;
		}

		private void OnPaint(object sender, PaintEventArgs e)
		{
			Graphics g = e.Graphics;
			g.Clear(this.Backdrop());
			g.SmoothingMode = SmoothingMode.AntiAlias;
			MenuMetrics<GraphicsPathBuilder> metrics = this.Metrics;
			MenuSettings settings = this.menu.MenuSettings;
			Point mouse = this.control.PointToClient(Control.MousePosition);
			if (!this.control.ClientRectangle.Contains(mouse))
				mouse = new Point(-1000, -1000);
			if (this.menu.Expanded)
			{
				using (Brush brush = new SolidBrush(this.Back(settings.Appearance, SystemColors.Window)))
					g.FillEllipse(brush, metrics.OuterRect);
				using (Brush brush = new SolidBrush(this.Back(settings.OuterRingAppearance, SystemColors.Control)))
					g.FillPath(brush, metrics.GetMenuPath(MenuParts.OuterRing).Path);
				Color inner = this.Back(settings.InnerRingAppearance, Color.Empty);
				if (!inner.IsEmpty)
					using (Brush brush = new SolidBrush(inner))
						g.FillEllipse(brush, metrics.InnerRect);
				using (Pen pen = new Pen(this.Border(settings.OuterRingAppearance, SystemColors.ControlDark)))
				{
					g.DrawEllipse(pen, metrics.OuterRect);
					g.DrawEllipse(pen, metrics.InnerRect);
				}
				RadialMenuNumericGaugeTool gauge = this.Gauge;
				if (gauge != null)
					this.DrawGauge(g, gauge);
				else
					foreach (KeyValuePair<WedgeSpanInfo, RadialMenuTool> pair in this.Layout())
						this.DrawTool(g, metrics.GetWedgeMetrics(pair.Key), pair.Value, mouse);
			}
			this.DrawCenterButton(g, metrics, mouse);
			if (this.menu.Expanded && this.control.Focused)
				this.DrawKeyTips(g);
		}

		/// <summary>Each key tip in a small box on the menu's edge at its wedge.</summary>
		private void DrawKeyTips(Graphics g)
		{
			foreach (KeyValuePair<IKeyTipProvider, RadialMenuTool> tip in this.KeyTips())
			{
				string text = tip.Key.KeyTipValue;
				SizeF size = g.MeasureString(text, this.control.Font);
				Point at = this.control.PointToClient(tip.Key.Location);
				RectangleF box = new RectangleF(at.X - size.Width / 2 - 2, at.Y - size.Height / 2, size.Width + 4, size.Height);
				box.X = Math.Max(0, Math.Min(box.X, this.control.Width - box.Width - 1));
				box.Y = Math.Max(0, Math.Min(box.Y, this.control.Height - box.Height - 1));
				g.FillRectangle(SystemBrushes.Info, box);
				g.DrawRectangle(SystemPens.ControlDarkDark, box.X, box.Y, box.Width, box.Height);
				g.DrawString(text, this.control.Font, tip.Key.IsEnabled ? SystemBrushes.InfoText : SystemBrushes.GrayText, box.X + 2, box.Y);
			}
		}

		private void DrawTool(Graphics g, MenuMetrics<GraphicsPathBuilder>.WedgeMetrics wedge, RadialMenuTool tool, Point mouse)
		{
			RadialMenuToolSettings all = this.menu.ToolSettings;
			Appearance own = tool.ToolSettings.Appearance;
			GraphicsPath area = Path(wedge, WedgeParts.InnerToolArea);
			bool inner = InEllipse(this.Metrics.InnerRect, mouse);
			bool hot = tool.EnabledResolved && !InEllipse(this.Metrics.CenterButtonRect, mouse) && Path(wedge, WedgeParts.Wedge).IsVisible(mouse);
			Color back = this.Back(own, this.Back(all.Appearance, Color.Empty));
			RadialMenuColorWellTool well = tool as RadialMenuColorWellTool;
			if (well != null)
				back = well.Color;
			else if (hot && inner)
				back = SystemColors.ControlLight;
			if (!back.IsEmpty)
				using (Brush brush = new SolidBrush(back))
					g.FillPath(brush, area);
			using (Pen pen = new Pen(SystemColors.ControlDark))
				g.DrawPath(pen, area);
			if (tool.Checked)
				using (Brush brush = new SolidBrush(SystemColors.Highlight))
					g.FillPath(brush, Path(wedge, WedgeParts.HighlightArc));
			if (tool.ShouldShowDrillDownButton())
				this.DrawDrillDownButton(g, wedge, hot && !inner);
			if (well != null)
				return;

			PointF center = wedge.GetCenterPoint(WedgeParts.InnerToolArea);
			Image image = this.ImageOf(own) ?? this.ImageOf(all.Appearance);
			string text = tool.Text ?? string.Empty;
			RadialMenuNumericTool numeric = tool as RadialMenuNumericTool;
			if (numeric != null)
				text += "\n" + numeric.Value;
			Color fore = tool.EnabledResolved ? this.Fore(own, this.Fore(all.Appearance, SystemColors.ControlText)) : SystemColors.GrayText;
			using (Font font = new Font(this.control.Font.FontFamily, 7f))
			{
				float width = Math.Max(44, this.Metrics.InnerRect.Width / 3);
				SizeF size = g.MeasureString(text, font, (int)width);
				float top = center.Y - size.Height / 2;
				if (image != null)
				{
					top += 9;
					this.DrawImage(g, image, new RectangleF(center.X - 8, top - 18, 16, 16));
				}
				using (Brush brush = new SolidBrush(fore))
				using (StringFormat format = new StringFormat { Alignment = StringAlignment.Center })
					g.DrawString(text, font, brush, new RectangleF(center.X - width / 2, top, width, size.Height + 1), format);
				RadialMenuColorTool color = tool as RadialMenuColorTool;
				if (color != null)
				{
					RectangleF swatch = new RectangleF(center.X - 10, top + size.Height + 1, 20, 5);
					using (Brush brush = new SolidBrush(color.Color))
						g.FillRectangle(brush, swatch);
					g.DrawRectangle(SystemPens.ControlDark, swatch.X, swatch.Y, swatch.Width, swatch.Height);
				}
			}
		}

		/// <summary>The wedge's piece of the outer ring, with an arrow pointing out.</summary>
		private void DrawDrillDownButton(Graphics g, MenuMetrics<GraphicsPathBuilder>.WedgeMetrics wedge, bool hot)
		{
			Appearance appearance = this.menu.ToolSettings.DrillDownButtonAppearance;
			Color back = hot ? SystemColors.ControlLight : this.Back(appearance, SystemColors.ControlDark);
			using (Brush brush = new SolidBrush(back))
				g.FillPath(brush, Path(wedge, WedgeParts.DrillDownButton));
			PointF c = wedge.GetCenterPoint(WedgeParts.DrillDownButton);
			double angle = wedge.GetCenterAngleInRadians();
			PointF dir = new PointF((float)Math.Cos(angle), (float)Math.Sin(angle));
			PointF side = new PointF(-dir.Y, dir.X);
			PointF[] arrow =
			{
				new PointF(c.X - dir.X * 2 + side.X * 4, c.Y - dir.Y * 2 + side.Y * 4),
				new PointF(c.X + dir.X * 3, c.Y + dir.Y * 3),
				new PointF(c.X - dir.X * 2 - side.X * 4, c.Y - dir.Y * 2 - side.Y * 4),
			};
			using (Pen pen = new Pen(this.Fore(appearance, SystemColors.ControlLightLight), 2))
				g.DrawLines(pen, arrow);
		}

		/// <summary>The gauge's track round the menu, a tick mark (and its label) a wedge, and a needle at the value, which is also written beside the centre button (away from the needle).</summary>
		private void DrawGauge(Graphics g, RadialMenuNumericGaugeTool gauge)
		{
			MenuMetrics<GraphicsPathBuilder> metrics = this.Metrics;
			MenuMetrics<GraphicsPathBuilder>.WedgeMetrics wedge = this.GaugeMetrics(gauge);
			MenuMetrics<GraphicsPathBuilder>.WedgeMetrics.NumericGaugeMetricsInfo info = wedge.NumericGaugeMetrics;
			using (Brush brush = new SolidBrush(SystemColors.ControlDark))
				g.FillPath(brush, Path(wedge, WedgeParts.NumericGaugeTrack));
			using (Font font = new Font(this.control.Font.FontFamily, 7f))
			{
				int ticks = Math.Min(info.TickmarkCount, this.WedgeCount + 1);
				for (int i = 0; i < ticks; i++)
				{
					MenuMetrics<GraphicsPathBuilder>.WedgeMetrics.TickmarkMetrics tick = info.GetTickmarkMetrics(i);
					g.DrawLine(SystemPens.ControlText, tick.Point1, tick.Point2);
					if (!gauge.Tickmarks[i].ShowLabel)
						continue;
					string label = tick.Value.ToString();
					g.DrawString(label, font, SystemBrushes.ControlText, tick.CalculateLabelRect(g.MeasureString(label, font)).Location);
				}
				float? angle = info.GetAngleInRadiansFromValue(gauge.Value);
				if (angle != null)
				{
					PointF end = WedgeMetricsUtilities.GetPointOnEllipse(metrics.NumericGaugeToolTrackRect, angle.Value);
					PointF start = WedgeMetricsUtilities.GetPointOnEllipse(metrics.CenterButtonRect, angle.Value);
					using (Pen pen = new Pen(SystemColors.Highlight, 3))
						g.DrawLine(pen, start, end);
					using (Brush brush = new SolidBrush(SystemColors.Highlight))
						g.FillEllipse(brush, end.X - 5, end.Y - 5, 10, 10);
				}
				string value = gauge.Value.ToString();
				SizeF size = g.MeasureString(value, this.control.Font);
				RectangleF button = metrics.CenterButtonRect;
				float y = angle != null && Math.Sin(angle.Value) > 0 ? button.Top - size.Height - 2 : button.Bottom + 2;
				g.DrawString(value, this.control.Font, SystemBrushes.ControlText, button.Left + (button.Width - size.Width) / 2, y);
			}
		}

		/// <summary>The centre button: a back arrow in a child tool's level, else the centre tool's (or the menu's) centre button image.</summary>
		private void DrawCenterButton(Graphics g, MenuMetrics<GraphicsPathBuilder> metrics, Point mouse)
		{
			Appearance appearance = this.menu.CenterTool.ToolSettings.CenterButtonAppearance;
			Appearance all = this.menu.ToolSettings.CenterButtonAppearance;
			RectangleF rect = metrics.CenterButtonRect;
			Color back = InEllipse(rect, mouse) ? SystemColors.ControlLight : this.Back(appearance, this.Back(all, SystemColors.Control));
			using (Brush brush = new SolidBrush(back))
				g.FillEllipse(brush, rect);
			using (Pen pen = new Pen(this.Border(appearance, this.Border(all, SystemColors.ControlDarkDark))))
				g.DrawEllipse(pen, rect);
			PointF c = new PointF(rect.Left + rect.Width / 2, rect.Top + rect.Height / 2);
			if (this.menu.CanNavigateBack)
			{
				using (Pen pen = new Pen(this.Fore(appearance, this.Fore(all, SystemColors.ControlText)), 2))
				{
					g.DrawLine(pen, c.X - 6, c.Y, c.X + 7, c.Y);
					g.DrawLines(pen, new[] { new PointF(c.X - 1, c.Y - 5), new PointF(c.X - 6, c.Y), new PointF(c.X - 1, c.Y + 5) });
				}
				return;
			}
			Image image = this.ImageOf(appearance) ?? this.ImageOf(all);
			SizeF size = metrics.CenterButtonImageSize;
			if (image != null)
				this.DrawImage(g, image, new RectangleF(c.X - size.Width / 2, c.Y - size.Height / 2, size.Width, size.Height));
		}

		/// <summary>Draws the image in the rect, the menu's ImageTransparentColor left out.</summary>
		private void DrawImage(Graphics g, Image image, RectangleF rect)
		{
			using (ImageAttributes attributes = new ImageAttributes())
			{
				Color transparent = this.menu.ImageTransparentColor;
				if (!transparent.IsEmpty)
					attributes.SetColorKey(transparent, transparent);
				g.DrawImage(image, Rectangle.Round(rect), 0, 0, image.Width, image.Height, GraphicsUnit.Pixel, attributes);
			}
		}
	}
}
