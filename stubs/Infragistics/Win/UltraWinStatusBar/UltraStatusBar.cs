// Stand-in for the vendor control library (not its code): a status bar (drawn plainly: its text and its panels' texts side by side, on its appearance's back colour).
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

		protected override void OnPaint(PaintEventArgs e)
		{
			if (!this.Appearance.BackColor.IsEmpty)
				using (Brush back = new SolidBrush(this.Appearance.BackColor))
					e.Graphics.FillRectangle(back, this.ClientRectangle);
			base.OnPaint(e);
			Color fore = this.Appearance.ForeColor.IsEmpty ? this.ForeColor : this.Appearance.ForeColor;
			int x = 2;
			if (!string.IsNullOrEmpty(this.Text))
			{
				TextRenderer.DrawText(e.Graphics, this.Text, this.Font, new Point(x, 4), fore);
				x += TextRenderer.MeasureText(this.Text, this.Font).Width + 12;
			}
			foreach (UltraStatusPanel panel in this.panels)
			{
				string text = panel.DisplayText;
				if (!panel.Visible || string.IsNullOrEmpty(text))
					continue;
				TextRenderer.DrawText(e.Graphics, text, this.Font, new Point(x, 4), fore);
				x += TextRenderer.MeasureText(text, this.Font).Width + 12;
			}
		}
	}
}
