// Stand-in for the vendor control library (not its code): the plain drawing shared by the dock manager's controls (caption colours per window style, tab faces with their images).
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
	internal static class DockPainting
	{
		public static Color CaptionColor(UltraDockManager manager, bool active)
		{
			switch (manager != null ? manager.WindowStyle : WindowStyle.Default)
			{
				case WindowStyle.Office2007: return active ? Color.FromArgb(255, 213, 140) : Color.FromArgb(191, 219, 255);
				case WindowStyle.Office2003: return active ? Color.FromArgb(255, 200, 120) : Color.FromArgb(158, 190, 245);
				case WindowStyle.VisualStudio2005:
				case WindowStyle.VisualStudio2008: return active ? SystemColors.ActiveCaption : SystemColors.ControlDark;
				default: return active ? SystemColors.ActiveCaption : SystemColors.InactiveCaption;
			}
		}

		public static Color CaptionTextColor(UltraDockManager manager, bool active)
		{
			WindowStyle style = manager != null ? manager.WindowStyle : WindowStyle.Default;
			if (style == WindowStyle.Office2007 || style == WindowStyle.Office2003)
				return Color.Black;
			return active ? SystemColors.ActiveCaptionText : SystemColors.InactiveCaptionText;
		}

		/// <summary>The image of the pane's tab: its tab appearance's image (an index or key of the manager's image list, or an image).</summary>
		public static Image TabImage(UltraDockManager manager, DockablePaneBase pane)
		{
			object image = pane.Settings.TabAppearance.Image;
			if (image == null)
			{
				DockableGroupPane group = pane as DockableGroupPane;
				DockableControlPane first = group != null ? group.ControlPanes.FirstOrDefault() : null;
				image = first != null ? first.Settings.TabAppearance.Image : null;
			}
			if (image is Image)
				return (Image)image;
			ImageList list = manager != null ? manager.ImageList : null;
			if (list == null || image == null)
				return null;
			int index;
			if (image is int)
				index = (int)image;
			else if (!int.TryParse(image.ToString(), out index))
				index = list.Images.IndexOfKey(image.ToString());
			return index >= 0 && index < list.Images.Count ? list.Images[index] : null;
		}

		/// <summary>The pane's text, or for a group without one its first control pane's.</summary>
		public static string TabText(DockablePaneBase pane)
		{
			if (!string.IsNullOrEmpty(pane.Text))
				return pane.Text;
			DockableGroupPane group = pane as DockableGroupPane;
			DockableControlPane first = group != null ? group.ControlPanes.FirstOrDefault() : null;
			return first != null ? first.ToString() : pane.ToString();
		}

		public static void DrawTab(Graphics graphics, Font font, UltraDockManager manager, DockablePaneBase pane, Rectangle bounds, bool selected)
		{
			graphics.FillRectangle(selected ? SystemBrushes.Window : SystemBrushes.Control, bounds);
			graphics.DrawRectangle(SystemPens.ControlDark, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
			Rectangle text = Rectangle.Inflate(bounds, -3, 0);
			Image image = TabImage(manager, pane);
			if (image != null && text.Width >= 16)
			{
				graphics.DrawImage(image, new Rectangle(text.X, bounds.Y + (bounds.Height - 16) / 2, 16, 16));
				text = new Rectangle(text.X + 19, text.Y, text.Width - 19, text.Height);
			}
			// A compressed tab shows its image (or edges) alone.
			if (text.Width <= 0)
				return;
			// Drawn through the graphics (not GDI text) so a rotated tab turns its text too.
			using (StringFormat format = new StringFormat(StringFormatFlags.NoWrap) { LineAlignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter })
				graphics.DrawString(TabText(pane), font, SystemBrushes.ControlText, text, format);
		}
	}
}
