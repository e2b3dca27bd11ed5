// Stand-in for the vendor control library (not its code): a panel whose content can be zoomed and panned (the stand-in shows a zoom plainly: its client area and the font of its content grow by the zoom factor, and the panel scrolls to pan).
// Over its content Ctrl+wheel zooms (AllowZoomingWithMouseWheel) and a drag with the middle button pans (AllowPanningWithMouse); the panel sees these before its content does (a message filter).
using System;
using System.ComponentModel;

namespace Infragistics.Win.Misc
{
	public class UltraZoomPanel : UltraPanel, ISupportInitialize, System.Windows.Forms.IMessageFilter
	{
		public UltraZoomPanel()
		{
			this.ZoomProperties = new ZoomProperties(this);
		}

		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			System.Windows.Forms.Application.AddMessageFilter(this);
		}

		protected override void OnHandleDestroyed(EventArgs e)
		{
			System.Windows.Forms.Application.RemoveMessageFilter(this);
			base.OnHandleDestroyed(e);
		}

		/// <summary>The pointer and the client area's place where a pan began (null while none goes on).</summary>
		private System.Drawing.Point? panFrom;
		private System.Drawing.Point panStart;

		/// <summary>Ctrl+wheel over the panel zooms in (up) or out by a tenth a notch, between 1 and MaxZoomFactor; a drag with the middle button
		/// begun over it moves the zoomed client area with the pointer. Both are taken from the content.</summary>
		bool System.Windows.Forms.IMessageFilter.PreFilterMessage(ref System.Windows.Forms.Message m)
		{
			const int WM_MOUSEMOVE = 0x0200, WM_MBUTTONDOWN = 0x0207, WM_MBUTTONUP = 0x0208, WM_MOUSEWHEEL = 0x020A;
			if (m.Msg == WM_MOUSEMOVE && this.panFrom.HasValue)
			{
				System.Drawing.Point at = System.Windows.Forms.Control.MousePosition;
				this.ClientArea.Location = this.Panned(new System.Drawing.Point(this.panStart.X + at.X - this.panFrom.Value.X, this.panStart.Y + at.Y - this.panFrom.Value.Y), this.ClientArea.Size);
				return true;
			}
			if (m.Msg == WM_MBUTTONUP && this.panFrom.HasValue)
			{
				this.panFrom = null;
				return true;
			}
			if ((m.Msg != WM_MOUSEWHEEL && m.Msg != WM_MBUTTONDOWN) || !this.Visible || !this.IsHandleCreated
				|| !this.RectangleToScreen(this.ClientRectangle).Contains(System.Windows.Forms.Control.MousePosition))
				return false;
			System.Windows.Forms.Control target = System.Windows.Forms.Control.FromHandle(m.HWnd);
			if (target == null || target.FindForm() != this.FindForm())
				return false;
			if (m.Msg == WM_MOUSEWHEEL)
			{
				// Ctrl: the message's key state (MK_CONTROL) or the keyboard's.
				if (!this.ZoomProperties.AllowZoomingWithMouseWheel || ((m.WParam.ToInt64() & 0x0008) == 0 && (System.Windows.Forms.Control.ModifierKeys & System.Windows.Forms.Keys.Control) == 0))
					return false;
				int notches = (short)((m.WParam.ToInt64() >> 16) & 0xFFFF) / 120;
				float max = this.ZoomProperties.MaxZoomFactor > 0 ? this.ZoomProperties.MaxZoomFactor : float.MaxValue;
				this.ZoomProperties.ZoomFactor = Math.Max(1f, Math.Min(max, (float)Math.Round(this.ZoomProperties.ZoomFactor + notches * 0.1f, 2)));
				return true;
			}
			if (!this.ZoomProperties.AllowPanningWithMouse)
				return false;
			this.panFrom = System.Windows.Forms.Control.MousePosition;
			this.panStart = this.ClientArea.Location;
			return true;
		}

		/// <summary>The place of a zoomed client area of the size nearest to the one asked: the panel shows no room beyond its edges.</summary>
		private System.Drawing.Point Panned(System.Drawing.Point at, System.Drawing.Size size)
		{
			return new System.Drawing.Point(Math.Min(0, Math.Max(this.ClientSize.Width - size.Width, at.X)), Math.Min(0, Math.Max(this.ClientSize.Height - size.Height, at.Y)));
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

		/// <summary>At a zoom above 1 the client area is the panel's size times the zoom, where a pan has put it; its content's font is scaled by the zoom.</summary>
		private void ApplyZoom()
		{
			float factor = this.ZoomProperties.ZoomFactor;
			System.Drawing.Size size = this.ClientSize;
			this.AutoScroll = factor > 1f;
			this.ClientArea.Dock = factor > 1f ? System.Windows.Forms.DockStyle.None : System.Windows.Forms.DockStyle.Fill;
			if (factor > 1f)
			{
				System.Drawing.Size zoomed = new System.Drawing.Size((int)(size.Width * factor), (int)(size.Height * factor));
				this.ClientArea.Bounds = new System.Drawing.Rectangle(this.Panned(this.ClientArea.Location, zoomed), zoomed);
			}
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
