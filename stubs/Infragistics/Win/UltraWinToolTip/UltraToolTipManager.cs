// Stand-in for the vendor control library (not its code): gives controls tooltips (a WinForms ToolTip, owner-drawn: image, title and text in the Appearance's colours, gradient, hatch and border, in the display style's shape).
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolTip
{
	public class UltraToolTipManager : Component
	{
		private readonly Dictionary<Control, UltraToolTipInfo> infos = new Dictionary<Control, UltraToolTipInfo>();
		private readonly System.Windows.Forms.ToolTip popup = new System.Windows.Forms.ToolTip();
		private readonly Timer initialDelay = new Timer();
		private Control shownFor, hovered;
		private System.DateTime enteredAt;
		// What the shown tooltip draws.
		private string shownTitle, shownText;
		private Image shownImage;

		public UltraToolTipManager()
		{
			this.popup.OwnerDraw = true;
			this.popup.Popup += this.OnPopup;
			this.popup.Draw += this.OnDraw;
			this.initialDelay.Tick += this.OnInitialDelay;
		}

		public UltraToolTipManager(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public ToolTipDisplayStyle DisplayStyle { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();

		/// <summary>Whether hovering a control shows its tooltip by itself (ShowToolTip shows one either way).</summary>
		public bool Enabled { get; set; } = true;

		/// <summary>The milliseconds a tooltip stays up.</summary>
		public int AutoPopDelay { get; set; } = 5000;

		public Control ContainingControl { get; set; }

		public ToolTipImage ToolTipImage { get; set; }

		/// <summary>The milliseconds the pointer rests on a control before its tooltip shows.</summary>
		public int InitialDelay
		{
			get { return this.popup.InitialDelay; }
			set { this.popup.InitialDelay = value; }
		}

		/// <summary>The title of the tooltips whose own settings give none.</summary>
		public string ToolTipTitle { get; set; }

		public Appearance ToolTipTitleAppearance { get; set; } = new Appearance();

		public ToolTipTextStyle ToolTipTextStyle { get; set; }

		/// <summary>The control's tooltip settings; a control without any gets new ones.</summary>
		public UltraToolTipInfo GetUltraToolTip(Control control)
		{
			UltraToolTipInfo info;
			if (!this.infos.TryGetValue(control, out info))
				this.SetUltraToolTip(control, info = new UltraToolTipInfo());
			return info;
		}

		/// <summary>Gives the control its tooltip: the pointer resting on it InitialDelay milliseconds (or its hover, once that long) shows it, leaving the control hides it.</summary>
		public void SetUltraToolTip(Control control, UltraToolTipInfo info)
		{
			if (!this.infos.ContainsKey(control))
			{
				control.MouseEnter += (sender, e) =>
				{
					if (!this.ShowsOnHover(control))
						return;
					this.hovered = control;
					this.enteredAt = System.DateTime.Now;
					this.initialDelay.Interval = System.Math.Max(1, this.InitialDelay);
					this.initialDelay.Start();
				};
				control.MouseHover += (sender, e) =>
				{
					if (this.ShowsOnHover(control) && this.shownFor != control && (this.hovered != control || (System.DateTime.Now - this.enteredAt).TotalMilliseconds >= this.InitialDelay))
						this.ShowToolTip(control);
				};
				control.MouseLeave += (sender, e) =>
				{
					// Mono's tooltip window takes the pointer: a tooltip shown over the control doesn't count as leaving it.
					if (control.RectangleToScreen(control.ClientRectangle).Contains(Control.MousePosition))
						return;
					this.initialDelay.Stop();
					this.hovered = null;
					if (this.shownFor == control)
						this.HideToolTip();
				};
			}
			this.infos[control] = info;
		}

		/// <summary>A control whose own settings are disabled shows its tooltip only through ShowToolTip.</summary>
		private bool ShowsOnHover(Control control)
		{
			return this.Enabled && this.infos[control].Enabled != DefaultableBoolean.False;
		}

		private void OnInitialDelay(object sender, System.EventArgs e)
		{
			this.initialDelay.Stop();
			if (this.hovered != null && !this.hovered.IsDisposed && this.hovered.Visible)
				this.ShowToolTip(this.hovered);
		}

		/// <summary>Shows the control's tooltip just below and to the right of it.</summary>
		public void ShowToolTip(Control component)
		{
			this.Show(component, component.PointToScreen(new Point(component.Width, component.Height)));
		}

		/// <summary>Shows the control's tooltip at the mouse pointer (under the pointer's arrow), or like ShowToolTip(component).</summary>
		public void ShowToolTip(Control component, bool setPositionToMousePointer)
		{
			if (setPositionToMousePointer)
				this.Show(component, Control.MousePosition + new Size(0, 20));
			else
				this.ShowToolTip(component);
		}

		/// <summary>Shows the control's tooltip at the screen point, which wins over the mouse pointer.</summary>
		public void ShowToolTip(Control component, bool setPositionToMousePointer, Point positionCoordinates)
		{
			this.Show(component, positionCoordinates);
		}

		/// <summary>Shows the control's tooltip at the screen point.</summary>
		public void ShowToolTip(Control component, Point positionCoordinates)
		{
			this.Show(component, positionCoordinates);
		}

		/// <summary>Whether a tooltip is up.</summary>
		public bool IsToolTipVisible()
		{
			return this.shownFor != null;
		}

		public void HideToolTip()
		{
			if (this.shownFor != null)
				this.popup.Hide(this.shownFor);
			this.shownFor = null;
		}

		private void Show(Control component, Point screenPoint)
		{
			UltraToolTipInfo info = this.GetUltraToolTip(component);
			this.HideToolTip();
			this.popup.ToolTipTitle = info.ToolTipTitle ?? this.ToolTipTitle ?? string.Empty;
			// The formatted text, where there is one, unless the text style is Raw; its markup is left out (a line break for each <br/>).
			ToolTipTextStyle textStyle = info.ToolTipTextStyle != ToolTipTextStyle.Default ? info.ToolTipTextStyle : this.ToolTipTextStyle;
			string formatted = info.ToolTipTextFormatted;
			this.shownText = !string.IsNullOrEmpty(formatted) && textStyle != ToolTipTextStyle.Raw
				? Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel.PlainText(formatted) : info.ToolTipText ?? string.Empty;
			this.shownTitle = this.popup.ToolTipTitle;
			ToolTipImage image = info.ToolTipImage != ToolTipImage.Default ? info.ToolTipImage : this.ToolTipImage;
			this.shownImage = image == ToolTipImage.Info ? SystemIcons.Information.ToBitmap() : image == ToolTipImage.Warning ? SystemIcons.Warning.ToBitmap()
				: image == ToolTipImage.Error ? SystemIcons.Error.ToBitmap() : image == ToolTipImage.Custom || image == ToolTipImage.Default ? this.Appearance.Image as Image : null;
			// The look: the Appearance's colours (the system's tooltip colours while unset), a balloon for the balloon styles, the image's icon.
			this.popup.BackColor = this.Appearance.BackColor.IsEmpty ? SystemColors.Info : this.Appearance.BackColor;
			this.popup.ForeColor = this.Appearance.ForeColor.IsEmpty ? SystemColors.InfoText : this.Appearance.ForeColor;
			this.popup.IsBalloon = this.DisplayStyle == ToolTipDisplayStyle.BalloonTip || this.DisplayStyle == ToolTipDisplayStyle.BalloonTipWithImage;
			this.popup.ToolTipIcon = this.ToolTipImage == ToolTipImage.Info ? ToolTipIcon.Info : this.ToolTipImage == ToolTipImage.Warning ? ToolTipIcon.Warning
				: this.ToolTipImage == ToolTipImage.Error ? ToolTipIcon.Error : ToolTipIcon.None;
			// Kept on the screen, as a tooltip asked for at the screen's bottom-right corner ends there.
			Rectangle screen = Screen.FromPoint(screenPoint).Bounds;
			Size size = this.MeasureShown();
			screenPoint = new Point(System.Math.Max(screen.Left, System.Math.Min(screenPoint.X, screen.Right - size.Width)), System.Math.Max(screen.Top, System.Math.Min(screenPoint.Y, screen.Bottom - size.Height)));
			this.popup.Show(this.shownText.Length > 0 ? this.shownText : " ", component, component.PointToClient(screenPoint), this.AutoPopDelay);
			this.shownFor = component;
		}

		private const int Margin = 6;

		private static Font TitleFont
		{
			get { return new Font(Control.DefaultFont, FontStyle.Bold); }
		}

		private Size ImageSize
		{
			get { return this.shownImage == null ? Size.Empty : new Size(System.Math.Min(32, this.shownImage.Width), System.Math.Min(32, this.shownImage.Height)); }
		}

		private void OnPopup(object sender, PopupEventArgs e)
		{
			e.ToolTipSize = this.MeasureShown();
		}

		/// <summary>The tooltip's size: the image beside the title, the text under them (wrapped at 400 pixels), a margin around.</summary>
		private Size MeasureShown()
		{
			Size image = this.ImageSize;
			Size title, text;
			using (Font font = TitleFont)
				title = this.shownTitle.Length > 0 ? TextRenderer.MeasureText(this.shownTitle, font) : Size.Empty;
			text = TextRenderer.MeasureText(this.shownText, Control.DefaultFont, new Size(400, int.MaxValue), TextFormatFlags.WordBreak);
			int head = System.Math.Max(image.Height, title.Height);
			int width = System.Math.Max(image.Width + (image.Width > 0 && title.Width > 0 ? 4 : 0) + title.Width, text.Width);
			return new Size(width + 2 * Margin, head + (head > 0 ? 4 : 0) + text.Height + 2 * Margin);
		}

		/// <summary>Fills the tooltip (back colour, or the display style's; a gradient to BackColor2 or a hatch where set), draws its border (rounded for a balloon) and its image, title and text.</summary>
		private void OnDraw(object sender, DrawToolTipEventArgs e)
		{
			Graphics g = e.Graphics;
			Rectangle bounds = e.Bounds;
			Color back = this.Appearance.BackColor, back2 = this.Appearance.BackColor2;
			if (back.IsEmpty)
				back = this.DisplayStyle == ToolTipDisplayStyle.Office2007 || this.DisplayStyle == ToolTipDisplayStyle.WindowsVista ? Color.White : SystemColors.Info;
			if (back2.IsEmpty && this.Appearance.BackGradientStyle == GradientStyle.Default)
				back2 = this.DisplayStyle == ToolTipDisplayStyle.Office2007 ? Color.FromArgb(201, 217, 239) : this.DisplayStyle == ToolTipDisplayStyle.WindowsVista ? Color.FromArgb(228, 229, 240) : Color.Empty;
			GradientStyle gradient = this.Appearance.BackGradientStyle;
			HatchStyle hatch;
			Brush brush;
			if (this.Appearance.BackHatchStyle != BackHatchStyle.Default && this.Appearance.BackHatchStyle != BackHatchStyle.None
				&& System.Enum.TryParse(this.Appearance.BackHatchStyle.ToString(), out hatch))
				brush = new HatchBrush(hatch, back2.IsEmpty ? SystemColors.ControlDark : back2, back);
			else if (!back2.IsEmpty && gradient != GradientStyle.None)
				brush = new LinearGradientBrush(bounds, back, back2, gradient == GradientStyle.Horizontal ? LinearGradientMode.Horizontal
					: gradient == GradientStyle.ForwardDiagonal ? LinearGradientMode.ForwardDiagonal : gradient == GradientStyle.BackwardDiagonal ? LinearGradientMode.BackwardDiagonal : LinearGradientMode.Vertical);
			else
				brush = new SolidBrush(back);
			Color border = this.Appearance.BorderColor.IsEmpty ? SystemColors.WindowFrame : this.Appearance.BorderColor;
			using (brush)
			using (Pen pen = new Pen(border))
			{
				g.FillRectangle(brush, bounds);
				if (this.DisplayStyle == ToolTipDisplayStyle.BalloonTip || this.DisplayStyle == ToolTipDisplayStyle.BalloonTipWithImage)
					using (GraphicsPath path = AppearancePainting.RoundedRectangle(new Rectangle(bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1), 12))
					{
						g.SmoothingMode = SmoothingMode.AntiAlias;
						g.DrawPath(pen, path);
						g.SmoothingMode = SmoothingMode.Default;
					}
				else
					g.DrawRectangle(pen, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
			}
			Color fore = this.Appearance.ForeColor.IsEmpty ? SystemColors.InfoText : this.Appearance.ForeColor;
			Color titleFore = this.ToolTipTitleAppearance.ForeColor.IsEmpty ? fore : this.ToolTipTitleAppearance.ForeColor;
			Size image = this.ImageSize;
			int x = bounds.X + Margin, y = bounds.Y + Margin, head = image.Height;
			if (this.shownImage != null)
				g.DrawImage(this.shownImage, new Rectangle(x, y, image.Width, image.Height));
			if (this.shownTitle.Length > 0)
				using (Font font = TitleFont)
				{
					Size title = TextRenderer.MeasureText(this.shownTitle, font);
					head = System.Math.Max(head, title.Height);
					TextRenderer.DrawText(g, this.shownTitle, font, new Point(x + image.Width + (image.Width > 0 ? 4 : 0), y + (head - title.Height) / 2), titleFore);
				}
			if (head > 0)
				y += head + 4;
			TextRenderer.DrawText(g, this.shownText, Control.DefaultFont, new Rectangle(x, y, bounds.Width - 2 * Margin, bounds.Bottom - y), fore, TextFormatFlags.WordBreak);
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				this.popup.Dispose();
				this.initialDelay.Dispose();
			}
			base.Dispose(disposing);
		}
	}
}
