// Stand-in for the vendor control library (not its code): a popup that shows a caption above its content control (shown plainly: a borderless window placed next to the mouse or an element).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.Peek;

namespace Infragistics.Win.Misc
{
	public class UltraPeekPopup : Component, ISupportInitialize
	{
		private Form window;
		private Label captionLabel;

		public UltraPeekPopup()
		{
		}

		public UltraPeekPopup(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public string Caption { get; set; }
		public Appearance CaptionAppearance { get; set; }
		public bool UseAppStyling { get; set; } = true;

		/// <summary>The control the popup shows under its caption.</summary>
		public Control Content { get; set; }
		public PeekLocation PeekLocation { get; set; }

		/// <summary>Milliseconds the popup stays open once the pointer is over neither it nor the rectangle it was shown beside (0: until closed).</summary>
		public int AutoHideDelay { get; set; } = 5000;

		/// <summary>Watches the pointer while the popup shows, for AutoHideDelay.</summary>
		private Timer autoHideTimer;

		/// <summary>When (Environment.TickCount) the pointer was last over the popup or its rectangle, or the popup was shown.</summary>
		private int pointerLastOver;

		/// <summary>The space around the caption and the content; null for the default.</summary>
		public Padding? CaptionMargin { get; set; }
		public Padding? ContentMargin { get; set; }

		/// <summary>Whether the popup is showing.</summary>
		public bool IsDisplayed
		{
			get { return this.window != null && this.window.Visible; }
		}

		/// <summary>The screen rectangle the popup was last shown beside.</summary>
		public Rectangle ExclusionRect { get; private set; }

		/// <summary>Shows the popup at the mouse.</summary>
		public void Show(PeekLocation location)
		{
			this.ShowAt(new Rectangle(Cursor.Position, Size.Empty), location);
		}

		/// <summary>Shows the popup beside the element.</summary>
		public void Show(UIElement element, PeekLocation location)
		{
			Rectangle rect = element.Rect;
			if (element.Control != null)
				rect = element.Control.RectangleToScreen(rect);
			this.ShowAt(rect, location);
		}

		private void ShowAt(Rectangle exclusion, PeekLocation location)
		{
			this.PeekLocation = location;
			this.ExclusionRect = exclusion;
			if (this.window == null)
			{
				this.window = new Form { FormBorderStyle = FormBorderStyle.None, ShowInTaskbar = false, StartPosition = FormStartPosition.Manual };
				this.captionLabel = new Label { Dock = DockStyle.Top, Height = 24, TextAlign = ContentAlignment.MiddleLeft };
			}
			this.window.SuspendLayout();
			this.window.Controls.Clear();
			Padding contentMargin = this.ContentMargin ?? new Padding(2);
			Padding captionMargin = this.CaptionMargin ?? new Padding(2);
			this.window.Padding = contentMargin;
			this.captionLabel.Text = this.Caption;
			this.captionLabel.Padding = captionMargin;
			// The caption's line with the margin above and below it.
			this.captionLabel.Height = Math.Max(24, this.captionLabel.Font.Height + captionMargin.Vertical + 4);
			if (this.CaptionAppearance != null)
			{
				if (!this.CaptionAppearance.BackColor.IsEmpty) this.captionLabel.BackColor = this.CaptionAppearance.BackColor;
				if (!this.CaptionAppearance.ForeColor.IsEmpty) this.captionLabel.ForeColor = this.CaptionAppearance.ForeColor;
			}
			Size contentSize = this.Content != null ? this.Content.Size : new Size(200, 100);
			if (this.Content != null)
			{
				this.Content.Dock = DockStyle.Fill;
				this.window.Controls.Add(this.Content);
			}
			this.window.Controls.Add(this.captionLabel);
			this.window.ClientSize = new Size(contentSize.Width + contentMargin.Horizontal, contentSize.Height + this.captionLabel.Height + contentMargin.Vertical);
			Point at;
			switch (location)
			{
				case PeekLocation.AboveItem: at = new Point(exclusion.Left, exclusion.Top - this.window.Height); break;
				case PeekLocation.LeftOfItem: at = new Point(exclusion.Left - this.window.Width, exclusion.Top); break;
				case PeekLocation.RightOfItem: at = new Point(exclusion.Right, exclusion.Top); break;
				default: at = new Point(exclusion.Left, exclusion.Bottom); break;
			}
			this.window.Location = at;
			this.window.ResumeLayout();
			this.window.Show();
			this.pointerLastOver = Environment.TickCount;
			if (this.autoHideTimer == null)
			{
				this.autoHideTimer = new Timer { Interval = 100 };
				this.autoHideTimer.Tick += (sender, e) => this.AutoHide();
			}
			this.autoHideTimer.Start();
		}

		/// <summary>Closes the popup once the pointer has been away from it and its rectangle for AutoHideDelay.</summary>
		private void AutoHide()
		{
			if (!this.IsDisplayed)
			{
				this.autoHideTimer.Stop();
				return;
			}
			Point pointer = Cursor.Position;
			if (this.window.Bounds.Contains(pointer) || this.ExclusionRect.Contains(pointer))
				this.pointerLastOver = Environment.TickCount;
			else if (this.AutoHideDelay > 0 && Environment.TickCount - this.pointerLastOver >= this.AutoHideDelay)
				this.Close();
		}

		/// <summary>Hides the popup.</summary>
		public void Close()
		{
			if (this.window != null)
				this.window.Hide();
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && this.autoHideTimer != null)
				this.autoHideTimer.Dispose();
			if (disposing && this.window != null)
			{
				this.window.Controls.Clear();
				this.window.Dispose();
				this.window = null;
			}
			base.Dispose(disposing);
		}
	}
}
