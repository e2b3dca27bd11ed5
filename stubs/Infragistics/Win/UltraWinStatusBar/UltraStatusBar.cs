// Stand-in for the vendor control library (not its code): a status bar (drawn plainly: its text, then its panels side by side in their widths, on its appearance's back colour).
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinStatusBar
{
	public class UltraStatusBar : Control, ISupportInitialize
	{
		private readonly UltraStatusPanelsCollection panels;

		public UltraStatusBar()
		{
			this.panels = new UltraStatusPanelsCollection(this);
			this.Dock = DockStyle.Bottom;
			this.Height = 23;
		}

		public ViewStyle ViewStyle { get; set; }
		public Appearance PanelAppearance { get; set; } = new Appearance();
		public Appearance Appearance { get; set; } = new Appearance();

		public UltraStatusPanelsCollection Panels
		{
			get { return this.panels; }
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		/// <summary>The bar's own text shows before its panels' texts.</summary>
		protected override void OnTextChanged(System.EventArgs e)
		{
			base.OnTextChanged(e);
			this.Invalidate();
		}

		/// <summary>
		/// The places of the visible panels, left to right after the bar's own text: a panel is its Width wide (Automatic: its
		/// text's width when wider), and the Spring panels share what is left of the bar.
		/// </summary>
		private System.Collections.Generic.List<System.Tuple<UltraStatusPanel, Rectangle>> LayPanels(Graphics g)
		{
			var places = new System.Collections.Generic.List<System.Tuple<UltraStatusPanel, Rectangle>>();
			int start = string.IsNullOrEmpty(this.Text) ? 0 : TextRenderer.MeasureText(g, this.Text, this.Font).Width + 12;
			int[] widths = new int[this.panels.Count];
			int used = start, springs = 0;
			for (int i = 0; i < this.panels.Count; i++)
			{
				UltraStatusPanel panel = this.panels[i];
				if (!panel.Visible)
					continue;
				// A key panel keeps its key name's width while the key is off; a progress or zoom panel has room for its control.
				int text = TextRenderer.MeasureText(g, (panel.Style == PanelStyle.KeyState ? panel.KeyName : panel.DisplayText) ?? string.Empty, this.Font).Width + 8;
				if (panel.StyleControl != null)
					text += 100;
				widths[i] = panel.SizingMode == PanelSizingMode.Automatic ? System.Math.Max(panel.Width, text) : panel.Width > 0 ? panel.Width : text;
				if (panel.SizingMode == PanelSizingMode.Spring)
					springs++;
				else
					used += widths[i];
			}
			int x = start, spare = System.Math.Max(0, this.ClientSize.Width - used);
			for (int i = 0; i < this.panels.Count; i++)
			{
				UltraStatusPanel panel = this.panels[i];
				if (!panel.Visible)
					continue;
				int width = panel.SizingMode == PanelSizingMode.Spring ? System.Math.Max(widths[i], spare / springs) : widths[i];
				places.Add(System.Tuple.Create(panel, new Rectangle(x, 0, width, this.ClientSize.Height)));
				x += width;
			}
			return places;
		}

		private readonly Timer keyTimer = new Timer { Interval = 250 };
		private string keyStates;

		/// <summary>While the bar is shown, the lock states of its key panels are looked at four times a second (a lock key may be pressed in any window); a change repaints the bar.</summary>
		protected override void OnHandleCreated(System.EventArgs e)
		{
			base.OnHandleCreated(e);
			this.keyTimer.Tick -= this.OnKeyTimerTick;
			this.keyTimer.Tick += this.OnKeyTimerTick;
			this.keyTimer.Start();
		}

		protected override void OnHandleDestroyed(System.EventArgs e)
		{
			this.keyTimer.Stop();
			base.OnHandleDestroyed(e);
		}

		private void OnKeyTimerTick(object sender, System.EventArgs e)
		{
			System.Text.StringBuilder states = new System.Text.StringBuilder();
			foreach (UltraStatusPanel panel in this.panels)
				if (panel.Style == PanelStyle.KeyState && panel.Visible)
					states.Append(panel.DisplayText).Append('|');
			if (states.ToString() != this.keyStates)
			{
				this.keyStates = states.ToString();
				this.Invalidate();
			}
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
				this.keyTimer.Dispose();
			base.Dispose(disposing);
		}

		protected override void OnResize(System.EventArgs e)
		{
			base.OnResize(e);
			this.Invalidate();
		}

		/// <summary>Draws the bar's text and each panel sunken in its place: its text, or the control it holds (a Control panel) put there; a progress or zoom panel shows its value, then its progress bar or slider.</summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			if (!this.Appearance.BackColor.IsEmpty)
				using (Brush back = new SolidBrush(this.Appearance.BackColor))
					e.Graphics.FillRectangle(back, this.ClientRectangle);
			base.OnPaint(e);
			Color fore = this.Appearance.ForeColor.IsEmpty ? this.ForeColor : this.Appearance.ForeColor;
			if (!string.IsNullOrEmpty(this.Text))
				TextRenderer.DrawText(e.Graphics, this.Text, this.Font, new Point(2, 4), fore);
			foreach (var place in this.LayPanels(e.Graphics))
			{
				UltraStatusPanel panel = place.Item1;
				Rectangle bounds = place.Item2;
				ControlPaint.DrawBorder3D(e.Graphics, Rectangle.Inflate(bounds, -1, -1), Border3DStyle.SunkenOuter);
				Control hosted = panel.Style == PanelStyle.Control ? panel.Control : panel.StyleControl;
				if (hosted != null)
				{
					Rectangle inside = Rectangle.Inflate(bounds, -2 - panel.Padding.Width, -2 - panel.Padding.Height);
					if (panel.Style != PanelStyle.Control)
					{
						int value = TextRenderer.MeasureText(e.Graphics, "400%", this.Font).Width + 4;
						TextRenderer.DrawText(e.Graphics, panel.DisplayText, this.Font, new Rectangle(inside.X, bounds.Y, value, bounds.Height), fore,
							TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.Right);
						inside = new Rectangle(inside.X + value + 2, inside.Y, System.Math.Max(0, inside.Width - value - 2), inside.Height);
					}
					if (hosted.Parent != this)
						this.Controls.Add(hosted);
					if (hosted.Bounds != inside)
						hosted.Bounds = inside;
					continue;
				}
				TextRenderer.DrawText(e.Graphics, panel.DisplayText, this.Font, Rectangle.Inflate(bounds, -4, 0), fore,
					TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis);
			}
		}
	}
}
