// Stand-in for the vendor control library (not its code): a status bar (drawn plainly: its panels' texts side by side).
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

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			int x = 2;
			foreach (UltraStatusPanel panel in this.panels)
			{
				string text = panel.DisplayText;
				if (!panel.Visible || string.IsNullOrEmpty(text))
					continue;
				TextRenderer.DrawText(e.Graphics, text, this.Font, new Point(x, 4), this.ForeColor);
				x += TextRenderer.MeasureText(text, this.Font).Width + 12;
			}
		}
	}
}
