// Stand-in for the vendor control library (not its code): a panel whose content can be zoomed and panned (the stand-in shows a zoom plainly: its client area and the font of its content grow by the zoom factor, and the panel scrolls to pan).
using System;
using System.ComponentModel;

namespace Infragistics.Win.Misc
{
	public class UltraZoomPanel : UltraPanel, ISupportInitialize
	{
		public UltraZoomPanel()
		{
			this.ZoomProperties = new ZoomProperties(this);
		}

		public ZoomProperties ZoomProperties { get; private set; }

		/// <summary>Raised when ZoomProperties.ZoomFactor changes.</summary>
		public event EventHandler ZoomFactorChanged;

		internal void OnZoomFactorChanged()
		{
			this.ApplyZoom();
			if (this.ZoomFactorChanged != null)
				this.ZoomFactorChanged(this, EventArgs.Empty);
		}

		/// <summary>At a zoom above 1 the client area is the panel's size times the zoom and scrolls; its content's font is scaled by the zoom.</summary>
		private void ApplyZoom()
		{
			float factor = this.ZoomProperties.ZoomFactor;
			System.Drawing.Size size = this.ClientSize;
			this.AutoScroll = factor > 1f;
			this.ClientArea.Dock = factor > 1f ? System.Windows.Forms.DockStyle.None : System.Windows.Forms.DockStyle.Fill;
			if (factor > 1f)
				this.ClientArea.Bounds = new System.Drawing.Rectangle(this.AutoScrollPosition, new System.Drawing.Size((int)(size.Width * factor), (int)(size.Height * factor)));
			System.Drawing.Font font = this.Font;
			this.ClientArea.Font = factor == 1f ? null : new System.Drawing.Font(font.FontFamily, font.Size * factor, font.Style);
		}

		protected override void OnSizeChanged(EventArgs e)
		{
			base.OnSizeChanged(e);
			if (this.ZoomProperties != null && this.ZoomProperties.ZoomFactor > 1f)
				this.ApplyZoom();
		}

		void ISupportInitialize.BeginInit() { }
		void ISupportInitialize.EndInit() { }
	}
}
