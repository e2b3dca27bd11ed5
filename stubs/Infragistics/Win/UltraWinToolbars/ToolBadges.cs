// Stand-in for the vendor control library (not its code): draws the notification badges of a strip's tools (their NotificationBadgeText, or a badge
// image) where the settings of the strip's area (a ribbon tab, the quick access toolbar, the application menu, a toolbar), the tool and the manager
// let them show, at the corner, part of the tool, border, colours, font and shadow they set.
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using Infragistics.Win.Notifications;

namespace Infragistics.Win.UltraWinToolbars
{
	internal static class ToolBadges
	{
		/// <summary>The strip's tools draw their badges (over themselves), and the strip draws them again when the settings change (checked while the application is idle).</summary>
		internal static void Attach(ToolStrip strip, UltraToolbarsManager manager, NotificationBadgeSettings area)
		{
			AttachItems(strip, manager, area);
			string shown = null;
			EventHandler idle = null;
			idle = (sender, e) =>
			{
				// Mono's ToolStrip.Dispose raises no Disposed event: a strip thrown away lets go of the handler here.
				if (strip.IsDisposed)
				{
					Application.Idle -= idle;
					return;
				}
				string now = Describe(manager.NotificationBadgeSettings) + Describe(area);
				foreach (ToolStripItem item in strip.Items)
				{
					ToolBase tool = item.Tag as ToolBase;
					if (tool != null)
						now += tool.SharedProps.NotificationBadgeText + Describe(tool.SharedProps.NotificationBadgeSettings);
				}
				if (shown != null && now != shown)
					strip.Invalidate();
				shown = now;
			};
			Application.Idle += idle;
		}

		private static string Describe(NotificationBadgeSettings settings)
		{
			if (settings == null)
				return "|";
			Appearance a = settings.Appearance;
			return string.Join(",", settings.Visibility, settings.DisplayShadow, settings.PreferredDisplayArea, settings.PreferredDisplayPosition, settings.BorderStyle,
				a.BackColor.ToArgb(), a.ForeColor.ToArgb(), a.BorderColor.ToArgb(), a.FontData.Name, a.ImageBackground != null) + "|";
		}

		/// <summary>The strip's items now there (a menu's, as it is filled) draw their tools' badges.</summary>
		internal static void AttachItems(ToolStrip strip, UltraToolbarsManager manager, NotificationBadgeSettings area)
		{
			foreach (ToolStripItem each in strip.Items)
			{
				ToolStripItem item = each;
				ToolBase tool = item.Tag as ToolBase;
				if (tool != null)
					item.Paint += (sender, e) => Draw(item, tool, manager, area, e.Graphics, strip.Font);
			}
		}

		private static void Draw(ToolStripItem item, ToolBase tool, UltraToolbarsManager manager, NotificationBadgeSettings area, Graphics graphics, Font stripFont)
		{
			NotificationBadgeSettings all = manager.NotificationBadgeSettings;
			NotificationBadgeSettings own = tool.SharedProps.NotificationBadgeSettings;
			string text = tool.SharedProps.NotificationBadgeText;
			if (all.Visibility == NotificationBadgeVisibility.DoNotShow || (area != null && area.Visibility == NotificationBadgeVisibility.DoNotShow)
				|| own.Visibility == NotificationBadgeVisibility.DoNotShow || (string.IsNullOrEmpty(text) && own.Appearance.ImageBackground == null))
				return;
			DrawBadge(graphics, item, text, own.Appearance.ImageBackground ?? all.Appearance.ImageBackground, own, all, stripFont);
		}

		private static Color Pick(Color own, Color all, Color otherwise)
		{
			return !own.IsEmpty ? own : !all.IsEmpty ? all : otherwise;
		}

		private static void DrawBadge(Graphics graphics, ToolStripItem item, string text, Image image, NotificationBadgeSettings own, NotificationBadgeSettings all, Font stripFont)
		{
			string fontName = own.Appearance.FontData.Name ?? all.Appearance.FontData.Name;
			using (Font font = new Font(string.IsNullOrEmpty(fontName) ? stripFont.FontFamily.Name : fontName, 7f, FontStyle.Bold))
			{
				Size size = string.IsNullOrEmpty(text) ? new Size(16, 16) : TextRenderer.MeasureText(text, font);
				size = new Size(Math.Max(size.Width + 4, size.Height + 2), size.Height + 2);
				// The part of the tool the badge sits on (in the tool's own coordinates): its image, its text, or the whole tool.
				Rectangle bounds = new Rectangle(Point.Empty, item.Size);
				Rectangle anchor = bounds;
				if (item.Image != null && all.PreferredDisplayArea != DisplayArea.TextAndImage)
				{
					Rectangle imageArea = new Rectangle(bounds.X + 3, bounds.Y + (bounds.Height - item.Image.Height) / 2, Math.Min(item.Image.Width, bounds.Width), Math.Min(item.Image.Height, bounds.Height));
					anchor = all.PreferredDisplayArea == DisplayArea.Image ? imageArea : Rectangle.FromLTRB(imageArea.Right, bounds.Top, bounds.Right, bounds.Bottom);
				}
				bool right = all.PreferredDisplayPosition == DisplayPosition.TopRight || all.PreferredDisplayPosition == DisplayPosition.BottomRight;
				bool bottom = all.PreferredDisplayPosition == DisplayPosition.BottomRight || all.PreferredDisplayPosition == DisplayPosition.BottomLeft;
				// Centred on the corner, kept within the tool.
				int x = Math.Max(0, Math.Min(bounds.Width - size.Width, (right ? anchor.Right : anchor.Left) - size.Width / 2));
				int y = Math.Max(0, Math.Min(bounds.Height - size.Height, (bottom ? anchor.Bottom : anchor.Top) - size.Height / 2));
				Rectangle badge = new Rectangle(x, y, size.Width, size.Height);
				UIElementBorderStyle border = own.BorderStyle != UIElementBorderStyle.Default ? own.BorderStyle : all.BorderStyle;
				bool round = border.ToString().StartsWith("Rounded") || border == UIElementBorderStyle.Default;
				SmoothingMode smoothing = graphics.SmoothingMode;
				graphics.SmoothingMode = SmoothingMode.AntiAlias;
				if ((own.DisplayShadow != DefaultableBoolean.Default ? own.DisplayShadow : all.DisplayShadow) == DefaultableBoolean.True)
					using (Brush shadow = new SolidBrush(Color.FromArgb(110, Color.Black)))
						Fill(graphics, shadow, new Rectangle(badge.X + 2, badge.Y + 2, badge.Width, badge.Height), round);
				if (image != null && string.IsNullOrEmpty(text))
					graphics.DrawImage(image, badge);
				else
				{
					using (Brush back = new SolidBrush(Pick(own.Appearance.BackColor, all.Appearance.BackColor, Color.Red)))
						Fill(graphics, back, badge, round);
					if (image != null)
						graphics.DrawImage(image, badge);
					TextRenderer.DrawText(graphics, text, font, badge, Pick(own.Appearance.ForeColor, all.Appearance.ForeColor, Color.White),
						TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.NoPadding);
				}
				if (border != UIElementBorderStyle.None)
					using (Pen pen = new Pen(Pick(own.Appearance.BorderColor, all.Appearance.BorderColor, Color.White)))
					{
						if (round)
							graphics.DrawEllipse(pen, badge.X, badge.Y, badge.Width - 1, badge.Height - 1);
						else
							graphics.DrawRectangle(pen, badge.X, badge.Y, badge.Width - 1, badge.Height - 1);
					}
				graphics.SmoothingMode = smoothing;
			}
		}

		private static void Fill(Graphics graphics, Brush brush, Rectangle rect, bool round)
		{
			if (round)
				graphics.FillEllipse(brush, rect);
			else
				graphics.FillRectangle(brush, rect);
		}
	}
}
