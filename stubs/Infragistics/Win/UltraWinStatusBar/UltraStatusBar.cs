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

		/// <summary>Draws the bar's text and each panel sunken in its place: its text, or the control it holds (a Control panel) put there, or (an MDIList panel) its MDI children's buttons; a progress or zoom panel shows its value, then its progress bar or slider.</summary>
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
				if (panel.Style == PanelStyle.MDIList)
					foreach (var button in this.MdiButtons(e.Graphics, bounds))
					{
						ControlPaint.DrawButton(e.Graphics, button.Item2, button.Item1 == this.mdiForm.ActiveMdiChild ? ButtonState.Pushed : ButtonState.Normal);
						TextRenderer.DrawText(e.Graphics, button.Item1.Text, this.Font, Rectangle.Inflate(button.Item2, -3, 0), fore,
							TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis);
					}
				TextRenderer.DrawText(e.Graphics, panel.DisplayText, this.Font, Rectangle.Inflate(bounds, -4, 0), fore,
					TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis);
			}
		}

		private Form mdiForm;

		/// <summary>
		/// The buttons of an MDIList panel in its place: one for each open MDI child of the bar's form, by its caption (at most
		/// 150 wide), left to right in the order they were opened; none while the bar's form has no MDI children. The bar follows
		/// the children as they open, close, activate and change caption.
		/// </summary>
		private System.Collections.Generic.List<System.Tuple<Form, Rectangle>> MdiButtons(Graphics g, Rectangle bounds)
		{
			var buttons = new System.Collections.Generic.List<System.Tuple<Form, Rectangle>>();
			Form form = this.FindForm();
			if (form != this.mdiForm)
			{
				if (this.mdiForm != null)
					this.mdiForm.MdiChildActivate -= this.OnMdiChildrenChanged;
				this.mdiForm = form;
				if (form != null)
					form.MdiChildActivate += this.OnMdiChildrenChanged;
			}
			if (form == null || !form.IsMdiContainer)
				return buttons;
			int x = bounds.X + 2;
			foreach (Form child in form.MdiChildren)
			{
				child.TextChanged -= this.OnMdiChildrenChanged;
				child.TextChanged += this.OnMdiChildrenChanged;
				child.FormClosed -= this.OnMdiChildrenChanged;
				child.FormClosed += this.OnMdiChildrenChanged;
				if (!child.Visible || child.IsDisposed)
					continue;
				int width = System.Math.Min(150, TextRenderer.MeasureText(g, child.Text, this.Font).Width + 10);
				buttons.Add(System.Tuple.Create(child, new Rectangle(x, bounds.Y + 2, System.Math.Min(width, bounds.Right - 2 - x), bounds.Height - 4)));
				x += width + 2;
				if (x >= bounds.Right - 2)
					break;
			}
			return buttons;
		}

		private void OnMdiChildrenChanged(object sender, System.EventArgs e)
		{
			this.Invalidate();
		}

		/// <summary>A click on a button of an MDIList panel activates its MDI child.</summary>
		protected override void OnMouseClick(MouseEventArgs e)
		{
			base.OnMouseClick(e);
			using (Graphics g = this.CreateGraphics())
				foreach (var place in this.LayPanels(g))
					if (place.Item1.Style == PanelStyle.MDIList)
						foreach (var button in this.MdiButtons(g, place.Item2))
							if (button.Item2.Contains(e.Location))
								button.Item1.Activate();
		}
	}
}
