// Stand-in for the vendor control library (not its code): the dialog the message box manager shows for a message box info.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.FormattedLinkLabel;

namespace Infragistics.Win.UltraMessageBox
{
	/// <summary>
	/// Caption, header, icon and (formatted) text, the buttons of the info's MessageBoxButtons aligned as asked with its default button
	/// taking Enter, a Help button that opens the info's help, and the footer with its image; each area in the colours of its appearance.
	/// The Vista style shows the header (in blue, not bold) and the text on a window-coloured band above the buttons.
	/// </summary>
	internal class UltraMessageBoxDialog : Form
	{
		private const int DialogWidth = 440;

		public UltraMessageBoxDialog(UltraMessageBoxInfo info, Appearance managerAppearance, HAlign managerButtonAlignment)
		{
			this.Text = info.Caption ?? string.Empty;
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MinimizeBox = this.MaximizeBox = this.ShowInTaskbar = false;
			this.StartPosition = FormStartPosition.CenterParent;
			Colour(this, managerAppearance);
			Colour(this, info.Appearance);
			int y = 0;
			bool vista = info.Style == MessageBoxStyle.Vista;
			Color band = vista ? SystemColors.Window : Color.Empty;
			if (!string.IsNullOrEmpty(info.Header))
				y = this.AddArea(new Label { Text = info.Header, Font = new Font(this.Font.FontFamily, this.Font.Size + 3, vista ? FontStyle.Regular : FontStyle.Bold), ForeColor = vista ? Color.FromArgb(0, 51, 153) : this.ForeColor }, null, y, info.HeaderAppearance, band);
			Image icon = IconImage(info.Icon);
			y = this.AddArea(new UltraFormattedLinkLabel { Value = info.TextFormatted ?? info.Text ?? string.Empty }, icon, y, info.ContentAreaAppearance, band);
			y = this.AddButtons(info, managerButtonAlignment, y);
			string footer = info.FooterFormatted ?? info.Footer;
			if (!string.IsNullOrEmpty(footer))
				y = this.AddArea(new UltraFormattedLinkLabel { Value = footer }, info.FooterAppearance.Image as Image, y, info.FooterAppearance);
			this.ClientSize = new Size(DialogWidth, y);
		}

		/// <summary>A band of the dialog holding the text (and image on its left), as high as the text wraps; returns the band's bottom.</summary>
		private int AddArea(Label label, Image image, int top, Appearance appearance, Color back = default(Color))
		{
			Panel area = new Panel { Location = new Point(0, top), Width = DialogWidth };
			if (!back.IsEmpty)
				area.BackColor = back;
			Colour(area, appearance);
			int left = 12;
			if (image != null)
			{
				area.Controls.Add(new PictureBox { Image = image, SizeMode = PictureBoxSizeMode.Zoom, Bounds = new Rectangle(12, 12, Math.Min(32, image.Width), Math.Min(32, image.Height)) });
				left = 56;
			}
			label.AutoSize = false;
			label.BackColor = Color.Transparent;
			if (!appearance.ForeColor.IsEmpty)
				label.ForeColor = appearance.ForeColor;
			Size size = TextRenderer.MeasureText(label.Text, label.Font, new Size(DialogWidth - left - 12, int.MaxValue), TextFormatFlags.WordBreak);
			label.Bounds = new Rectangle(left, 12, DialogWidth - left - 12, size.Height + 4);
			area.Controls.Add(label);
			area.Height = Math.Max(label.Bottom, image == null ? 0 : 44) + 12;
			this.Controls.Add(area);
			return area.Bottom;
		}

		/// <summary>The buttons of the info (and Help where asked), aligned left, centred or right; the default button is the accept button.</summary>
		private int AddButtons(UltraMessageBoxInfo info, HAlign managerAlignment, int top)
		{
			List<Button> buttons = new List<Button>();
			foreach (DialogResult result in Results(info.Buttons))
				buttons.Add(new Button { Text = result.ToString(), DialogResult = result, Size = new Size(80, 26) });
			int defaultIndex = info.DefaultButton == MessageBoxDefaultButton.Button3 ? 2 : info.DefaultButton == MessageBoxDefaultButton.Button2 ? 1 : 0;
			Button accept = buttons[Math.Min(defaultIndex, buttons.Count - 1)];
			this.AcceptButton = accept;
			this.Shown += (sender, e) => accept.Focus();
			foreach (Button button in buttons)
				if (button.DialogResult == DialogResult.Cancel || (button.DialogResult == DialogResult.No && info.Buttons == MessageBoxButtons.YesNo))
					this.CancelButton = button;
			if (info.ShowHelpButton == DefaultableBoolean.True)
			{
				Button help = new Button { Text = "Help", Size = new Size(80, 26) };
				help.Click += (sender, e) =>
				{
					if (info.HelpInfo != null)
						Help.ShowHelp(this, info.HelpInfo.HelpFilePath, info.HelpInfo.Navigator);
				};
				buttons.Add(help);
			}
			Panel area = new Panel { Location = new Point(0, top), Size = new Size(DialogWidth, 46) };
			Colour(area, info.ButtonAreaAppearance);
			HAlign alignment = info.ButtonAlignment != HAlign.Default ? info.ButtonAlignment : managerAlignment;
			int total = buttons.Count * 86 - 6;
			int x = alignment == HAlign.Left ? 12 : alignment == HAlign.Center ? (DialogWidth - total) / 2 : DialogWidth - 12 - total;
			foreach (Button button in buttons)
			{
				Colour(button, info.ButtonAppearance);
				button.Location = new Point(x, 10);
				area.Controls.Add(button);
				x += 86;
			}
			this.Controls.Add(area);
			return area.Bottom;
		}

		private static DialogResult[] Results(MessageBoxButtons buttons)
		{
			switch (buttons)
			{
				case MessageBoxButtons.OKCancel: return new[] { DialogResult.OK, DialogResult.Cancel };
				case MessageBoxButtons.AbortRetryIgnore: return new[] { DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore };
				case MessageBoxButtons.YesNoCancel: return new[] { DialogResult.Yes, DialogResult.No, DialogResult.Cancel };
				case MessageBoxButtons.YesNo: return new[] { DialogResult.Yes, DialogResult.No };
				case MessageBoxButtons.RetryCancel: return new[] { DialogResult.Retry, DialogResult.Cancel };
				default: return new[] { DialogResult.OK };
			}
		}

		private static Image IconImage(MessageBoxIcon icon)
		{
			switch (icon)
			{
				case MessageBoxIcon.Hand: return SystemIcons.Error.ToBitmap();
				case MessageBoxIcon.Question: return SystemIcons.Question.ToBitmap();
				case MessageBoxIcon.Exclamation: return SystemIcons.Warning.ToBitmap();
				case MessageBoxIcon.Asterisk: return SystemIcons.Information.ToBitmap();
				default: return null;
			}
		}

		/// <summary>The appearance's back and fore colours, where set.</summary>
		private static void Colour(Control control, Appearance appearance)
		{
			if (appearance == null)
				return;
			if (!appearance.BackColor.IsEmpty)
				control.BackColor = appearance.BackColor;
			if (!appearance.ForeColor.IsEmpty)
				control.ForeColor = appearance.ForeColor;
		}
	}
}
