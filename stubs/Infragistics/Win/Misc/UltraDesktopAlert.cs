// Stand-in for the vendor control library (not its code): shows alert windows near the desktop's corner (plain top-most windows with the caption, image, text, footer and buttons).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
	/// <summary>
	/// Show opens a window (listed until closed): its caption (a link) with the drop-down and close buttons, the image,
	/// the text (a link), the footer (a link) and a button per visible alert button, their markup shown as plain text.
	/// The link, button and drop-down events are raised by clicks in a window; Close and the close button raise
	/// DesktopAlertClosing.
	/// </summary>
	public class UltraDesktopAlert : Component, ISupportInitialize
	{
		private readonly List<UltraDesktopAlertWindowInfo> openWindows = new List<UltraDesktopAlertWindowInfo>();
		private readonly DesktopAlertButtonsCollection alertButtons = new DesktopAlertButtonsCollection();
		private Appearance appearance;
		private Appearance gripAreaAppearance;
		private Appearance captionAppearance;
		private Appearance captionHotTrackAppearance;

		public UltraDesktopAlert()
		{
		}

		public UltraDesktopAlert(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public event DesktopAlertLinkClickedHandler DesktopAlertLinkClicked;
		public event DesktopAlertClosingHandler DesktopAlertClosing;
		public event AlertButtonClickedHandler AlertButtonClicked;
		public event DropDownButtonClickedHandler DropDownButtonClicked;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		public Appearance GripAreaAppearance
		{
			get { return this.gripAreaAppearance ?? (this.gripAreaAppearance = new Appearance()); }
			set { this.gripAreaAppearance = value; }
		}

		public Appearance CaptionAppearance
		{
			get { return this.captionAppearance ?? (this.captionAppearance = new Appearance()); }
			set { this.captionAppearance = value; }
		}

		public Appearance CaptionHotTrackAppearance
		{
			get { return this.captionHotTrackAppearance ?? (this.captionHotTrackAppearance = new Appearance()); }
			set { this.captionHotTrackAppearance = value; }
		}

		public Size ImageSize { get; set; }
		public DesktopAlertStyle Style { get; set; }
		public Color MainImageAreaBorderColor { get; set; }
		public AnimationSpeed AnimationSpeed { get; set; }
		public MultipleWindowDisplayStyle MultipleWindowDisplayStyle { get; set; }
		public DefaultableBoolean AllowMove { get; set; }

		private Appearance captionAreaAppearance;
		private Appearance textAppearance;
		private Appearance footerTextAppearance;

		public Appearance CaptionAreaAppearance
		{
			get { return this.captionAreaAppearance ?? (this.captionAreaAppearance = new Appearance()); }
			set { this.captionAreaAppearance = value; }
		}

		public Appearance TextAppearance
		{
			get { return this.textAppearance ?? (this.textAppearance = new Appearance()); }
			set { this.textAppearance = value; }
		}

		public Appearance FooterTextAppearance
		{
			get { return this.footerTextAppearance ?? (this.footerTextAppearance = new Appearance()); }
			set { this.footerTextAppearance = value; }
		}
		public Size ButtonImageSize { get; set; }
		public AnimationStyle AnimationStyleShow { get; set; }
		public AnimationStyle AnimationStyleAutoClose { get; set; }
		public AnimationScrollDirection AnimationScrollDirectionAutoClose { get; set; }
		public DefaultableBoolean DropDownButtonVisible { get; set; }

		public DesktopAlertButtonsCollection AlertButtons
		{
			get { return this.alertButtons; }
		}

		/// <summary>
		/// Opens a window at the location asked for (Manual), else at the screen position's corner, edge middle or centre
		/// (Default: bottom-right); while others are open it goes above (or, at the top, below) them, or cascades.
		/// </summary>
		public UltraDesktopAlertWindowInfo Show(UltraDesktopAlertShowWindowInfo showWindowInfo)
		{
			UltraDesktopAlertWindowInfo info = null;
			Form window = new Form();
			window.FormBorderStyle = FormBorderStyle.None;
			window.ShowInTaskbar = false;
			window.TopMost = true;
			window.StartPosition = FormStartPosition.Manual;
			window.BackColor = this.Appearance.BackColor.IsEmpty ? SystemColors.Info : this.Appearance.BackColor;
			window.Text = PlainText(showWindowInfo.Caption);
			window.Paint += (s, e) => e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, 0, 0, window.Width - 1, window.Height - 1);
			const int width = 320;
			System.Windows.Forms.ToolTip tips = new System.Windows.Forms.ToolTip();
			window.Disposed += (s, e) => tips.Dispose();

			// Caption line: its image, the caption link, the pin, drop-down and close buttons.
			int x = 6;
			if (this.CaptionAreaAppearance.Image is Image)
			{
				window.Controls.Add(new PictureBox { Image = (Image)this.CaptionAreaAppearance.Image, SizeMode = PictureBoxSizeMode.Zoom, Bounds = new Rectangle(x, 4, 16, 16) });
				x += 20;
			}
			Label close = new Label { Text = "X", TextAlign = ContentAlignment.MiddleCenter, BorderStyle = BorderStyle.FixedSingle, Bounds = new Rectangle(width - 24, 3, 18, 18), Cursor = Cursors.Hand };
			close.Click += (s, e) => { if (this.IsOpen(info)) this.OnDesktopAlertClosing(new DesktopAlertClosingEventArgs(info, DesktopAlertCloseReason.CloseButtonClicked)); };
			window.Controls.Add(close);
			int captionRight = close.Left - 4;
			if (this.DropDownButtonVisible == DefaultableBoolean.True)
			{
				Label dropDown = new Label { Text = "v", TextAlign = ContentAlignment.MiddleCenter, BorderStyle = BorderStyle.FixedSingle, Bounds = new Rectangle(close.Left - 22, 3, 18, 18), Cursor = Cursors.Hand };
				dropDown.Click += (s, e) => this.OnDropDownButtonClicked(new DropDownButtonClickedEventArgs(info, dropDown.RectangleToScreen(dropDown.ClientRectangle)));
				window.Controls.Add(dropDown);
				captionRight = dropDown.Left - 4;
			}
			// The pin button (where the window info asks for it) pins the window or unpins it again: its pin stands upright while pinned.
			// (The stand-in's windows close only by their buttons or in code, so a pinned window, like any other, stays until closed.)
			if (showWindowInfo.PinButtonVisible)
			{
				bool pinned = false;
				Label pin = new Label { BorderStyle = BorderStyle.FixedSingle, Bounds = new Rectangle(captionRight - 18, 3, 18, 18), Cursor = Cursors.Hand };
				pin.Click += (s, e) => { pinned = !pinned; pin.Invalidate(); };
				pin.Paint += (s, e) =>
				{
					e.Graphics.FillEllipse(SystemBrushes.ControlText, pinned ? new Rectangle(5, 2, 6, 6) : new Rectangle(9, 5, 6, 6));
					e.Graphics.DrawLine(SystemPens.ControlText, pinned ? new Point(8, 8) : new Point(2, 8), pinned ? new Point(8, 14) : new Point(9, 8));
				};
				window.Controls.Add(pin);
				captionRight = pin.Left - 4;
			}
			Label caption = this.LinkLabel(window, showWindowInfo.Caption, new Rectangle(x, 4, captionRight - x, 0), () => info, DesktopAlertLinkType.Caption);
			caption.Font = new Font(window.Font, FontStyle.Bold);
			caption.Height = Math.Max(18, caption.PreferredHeight);

			// The image, and the text beside it.
			int top = Math.Max(caption.Bottom, 22) + 6;
			int bottom = top;
			x = 8;
			Image image = showWindowInfo.Image ?? this.Appearance.Image as Image;
			if (image != null)
			{
				Size imageSize = this.ImageSize.IsEmpty ? image.Size : this.ImageSize;
				window.Controls.Add(new PictureBox { Image = image, SizeMode = PictureBoxSizeMode.Zoom, Bounds = new Rectangle(x, top, imageSize.Width, imageSize.Height) });
				x += imageSize.Width + 8;
				bottom = top + imageSize.Height;
			}
			Label text = this.LinkLabel(window, showWindowInfo.Text, new Rectangle(x, top, width - x - 8, 0), () => info, DesktopAlertLinkType.Text);
			bottom = Math.Max(bottom, text.Bottom) + 6;

			// The footer, then a button for each visible alert button.
			if (!string.IsNullOrEmpty(showWindowInfo.FooterText))
			{
				Label footer = this.LinkLabel(window, showWindowInfo.FooterText, new Rectangle(8, bottom, width - 16, 0), () => info, DesktopAlertLinkType.Footer);
				if (this.FooterTextAppearance.TextHAlign == HAlign.Right)
					footer.TextAlign = ContentAlignment.TopRight;
				bottom = footer.Bottom + 6;
			}
			x = 8;
			// The window's visible buttons; all of the alert's buttons where none were named.
			ICollection<UltraDesktopAlertButton> buttons = showWindowInfo.VisibleAlertButtons.Count > 0 ? (ICollection<UltraDesktopAlertButton>)showWindowInfo.VisibleAlertButtons : this.AlertButtons;
			foreach (UltraDesktopAlertButton alertButton in buttons)
			{
				UltraDesktopAlertButton clicked = alertButton;
				Image buttonImage = alertButton.Appearance.Image as Image;
				if (buttonImage != null && !this.ButtonImageSize.IsEmpty && buttonImage.Size != this.ButtonImageSize)
					buttonImage = new Bitmap(buttonImage, this.ButtonImageSize);
				// The key names the button beside its image (the images may be blank placeholders).
				Button button = new Button { Image = buttonImage, Text = alertButton.Key, TextImageRelation = TextImageRelation.ImageBeforeText, UseMnemonic = false };
				button.Size = new Size(TextRenderer.MeasureText(alertButton.Key, window.Font).Width + (buttonImage == null ? 12 : buttonImage.Width + 16), 26);
				if (x > 8 && x + button.Width > width - 8)
				{
					x = 8;
					bottom += 30;
				}
				button.Location = new Point(x, bottom);
				button.Click += (s, e) => this.OnAlertButtonClicked(new AlertButtonClickedEventArgs(info, clicked));
				tips.SetToolTip(button, alertButton.ToolTipText);
				window.Controls.Add(button);
				x = button.Right + 4;
			}
			if (buttons.Count > 0)
				bottom += 26 + 6;

			Size size = new Size(width, bottom + 2);
			info = new UltraDesktopAlertWindowInfo(showWindowInfo, new Rectangle(this.WindowLocation(showWindowInfo, size), size));
			info.DesktopAlertWindow = window;
			window.Bounds = info.Bounds;
			// A window closed from outside (not by the alert) is no longer open.
			window.FormClosed += (s, e) => this.openWindows.Remove(info);
			this.openWindows.Add(info);
			window.Show();
			return info;
		}

		/// <summary>A label showing the markup's text (its tags left out, a line break for each &lt;br/&gt;) whose click raises DesktopAlertLinkClicked.</summary>
		private Label LinkLabel(Form window, string markup, Rectangle bounds, Func<UltraDesktopAlertWindowInfo> info, DesktopAlertLinkType type)
		{
			Label label = new Label { Text = PlainText(markup), Location = bounds.Location, Cursor = Cursors.Hand, UseMnemonic = false };
			label.Size = new Size(bounds.Width, TextRenderer.MeasureText(label.Text, window.Font, new Size(bounds.Width, 0), TextFormatFlags.WordBreak).Height);
			string target = Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel.LinkTarget(markup);
			if (target != null)
				label.ForeColor = Color.Blue;
			label.Click += (s, e) => this.OnDesktopAlertLinkClicked(new DesktopAlertLinkClickedEventArgs(info(), type) { LinkClickedArgs = new Infragistics.Win.FormattedLinkLabel.LinkClickedEventArgs(target) });
			window.Controls.Add(label);
			return label;
		}

		private static string PlainText(string markup)
		{
			return Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel.PlainText(markup).Trim();
		}

		private Point WindowLocation(UltraDesktopAlertShowWindowInfo showWindowInfo, Size size)
		{
			ScreenPosition position = showWindowInfo.ScreenPosition;
			if (position == ScreenPosition.Manual)
				return showWindowInfo.ScreenLocation;
			Rectangle screen = Screen.PrimaryScreen.WorkingArea;
			int x = position == ScreenPosition.TopLeft || position == ScreenPosition.BottomLeft ? screen.Left
				: position == ScreenPosition.Center ? screen.Left + (screen.Width - size.Width) / 2
				: screen.Right - size.Width;
			bool top = position == ScreenPosition.TopLeft || position == ScreenPosition.TopRight;
			int y = top ? screen.Top : position == ScreenPosition.Center ? screen.Top + (screen.Height - size.Height) / 2 : screen.Bottom - size.Height;
			foreach (UltraDesktopAlertWindowInfo open in this.openWindows)
			{
				if (this.MultipleWindowDisplayStyle == MultipleWindowDisplayStyle.Cascaded)
				{
					x -= 20;
					y -= 20;
				}
				else
					y += top ? open.Bounds.Height : -open.Bounds.Height;
			}
			return new Point(x, y);
		}

		public bool IsOpen(UltraDesktopAlertWindowInfo windowInfo)
		{
			return windowInfo != null && this.openWindows.Contains(windowInfo);
		}

		public void Close(UltraDesktopAlertWindowInfo windowInfo)
		{
			if (!this.IsOpen(windowInfo))
				return;
			this.OnDesktopAlertClosing(new DesktopAlertClosingEventArgs(windowInfo));
		}

		/// <summary>A window closing (in code, by its close button or by itself); it stays open when a handler cancels.</summary>
		protected virtual void OnDesktopAlertClosing(DesktopAlertClosingEventArgs e)
		{
			if (this.DesktopAlertClosing != null)
				this.DesktopAlertClosing(this, e);
			if (!e.Cancel && this.openWindows.Remove(e.WindowInfo) && e.WindowInfo.DesktopAlertWindow != null)
				((Form)e.WindowInfo.DesktopAlertWindow).Close();
		}

		/// <summary>A click on a window's caption, text or footer link: then the link's target opens unless a handler cleared OpenLink (one that can't be opened here is left alone), and the window closes unless a handler cleared CloseWindow.</summary>
		protected virtual void OnDesktopAlertLinkClicked(DesktopAlertLinkClickedEventArgs e)
		{
			if (this.DesktopAlertLinkClicked != null)
				this.DesktopAlertLinkClicked(this, e);
			if (e.LinkClickedArgs != null && e.LinkClickedArgs.OpenLink && !string.IsNullOrEmpty(e.LinkClickedArgs.LinkRef))
			{
				try
				{
					Process.Start(e.LinkClickedArgs.LinkRef);
				}
				catch (Win32Exception)
				{
				}
			}
			if (e.CloseWindow)
				this.Close(e.WindowInfo);
		}

		/// <summary>A click on a window's button; the window closes when the handlers leave CloseWindow set.</summary>
		protected virtual void OnAlertButtonClicked(AlertButtonClickedEventArgs e)
		{
			if (this.AlertButtonClicked != null)
				this.AlertButtonClicked(this, e);
			if (e.CloseWindow)
				this.Close(e.WindowInfo);
		}

		protected virtual void OnDropDownButtonClicked(DropDownButtonClickedEventArgs e)
		{
			if (this.DropDownButtonClicked != null)
				this.DropDownButtonClicked(this, e);
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		/// <summary>Closes the open windows with the component (their form's).</summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
				foreach (UltraDesktopAlertWindowInfo open in this.openWindows.ToArray())
					if (open.DesktopAlertWindow != null)
						((Form)open.DesktopAlertWindow).Close();
			base.Dispose(disposing);
		}
	}
}
