// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace SamplesBrowser
{
	/// <summary>
	/// Covers a container with a panel in Color (at AlphaLevel opacity) and shows a control on it,
	/// e.g. the activity indicator while a sample starts. Hide removes the panel and gives the
	/// control back to the parent it had.
	/// </summary>
	public class ModalPanelManager : Component
	{
		private Panel overlay;
		private Control content;
		private Control contentParent;
		private Rectangle contentBounds;

		public ModalPanelManager()
		{
		}

		public ModalPanelManager(IContainer container)
		{
			container.Add(this);
		}

		public int AlphaLevel { get; set; } = 255;

		public Color Color { get; set; } = SystemColors.Control;

		public void Show(Control container, Control content, bool centerContent, bool stretchContent)
		{
			this.Hide();

			this.overlay = new Panel();
			this.overlay.BackColor = Color.FromArgb(this.AlphaLevel, this.Color);
			this.overlay.Bounds = container.ClientRectangle;
			this.overlay.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;

			this.content = content;
			this.contentParent = content.Parent;
			this.contentBounds = content.Bounds;

			this.overlay.Controls.Add(content);
			if (stretchContent)
				content.Dock = DockStyle.Fill;
			else if (centerContent)
				content.Location = new Point((this.overlay.Width - content.Width) / 2, (this.overlay.Height - content.Height) / 2);

			container.Controls.Add(this.overlay);
			this.overlay.BringToFront();
		}

		public void Hide()
		{
			if (this.overlay == null)
				return;

			if (this.content != null)
			{
				this.content.Dock = DockStyle.None;
				if (this.contentParent != null)
					this.contentParent.Controls.Add(this.content);
				this.content.Bounds = this.contentBounds;
			}

			if (this.overlay.Parent != null)
				this.overlay.Parent.Controls.Remove(this.overlay);
			this.overlay.Dispose();
			this.overlay = null;
			this.content = null;
			this.contentParent = null;
		}
	}
}
