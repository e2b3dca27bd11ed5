// Stand-in for the vendor control library (not its code): a panel whose content can be zoomed and panned (the stand-in shows a zoom plainly: the bounds of its content and the font of its content grow by the zoom factor, and the panel's scroll bars, always allowed, reach all of it).
// Over its content Ctrl+wheel zooms (AllowZoomingWithMouseWheel) and a left drag begun with Ctrl held pans (AllowPanningWithMouse); the panel sees these before its content does (a message filter).
using System;
using System.ComponentModel;

namespace Infragistics.Win.Misc
{
	public class UltraZoomPanel : UltraPanel, ISupportInitialize, System.Windows.Forms.IMessageFilter
	{
		public UltraZoomPanel()
		{
			this.ZoomProperties = new ZoomProperties(this);
			this.AutoScroll = true;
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

		/// <summary>The pointer's screen place and the scroll position where a pan began (null while none goes on).</summary>
		private System.Drawing.Point? panFrom;
		private System.Drawing.Point panStart;

		/// <summary>Ctrl+wheel over the panel zooms in (up) or out by a tenth a notch, between 1 and MaxZoomFactor; a left drag begun with Ctrl
		/// held over the panel scrolls its content with the pointer. Both are taken from the content.</summary>
		bool System.Windows.Forms.IMessageFilter.PreFilterMessage(ref System.Windows.Forms.Message m)
		{
			const int WM_MOUSEMOVE = 0x0200, WM_LBUTTONDOWN = 0x0201, WM_LBUTTONUP = 0x0202, WM_MOUSEWHEEL = 0x020A, MK_LBUTTON = 0x0001, MK_CONTROL = 0x0008;
			if (this.panFrom.HasValue && (m.Msg == WM_LBUTTONUP || m.Msg == WM_MOUSEMOVE && (m.WParam.ToInt64() & MK_LBUTTON) == 0))
			{
				this.panFrom = null;
				this.Capture = false;
				return m.Msg == WM_LBUTTONUP;
			}
			if (m.Msg == WM_MOUSEMOVE && this.panFrom.HasValue)
			{
				System.Drawing.Point at = PointerOf(m);
				this.ClientArea.AutoScrollPosition = new System.Drawing.Point(this.panStart.X - (at.X - this.panFrom.Value.X), this.panStart.Y - (at.Y - this.panFrom.Value.Y));
				this.ClientArea.Invalidate(true);
				this.ClientArea.InvalidateScrollBars();
				return true;
			}
			if ((m.Msg != WM_MOUSEWHEEL && m.Msg != WM_LBUTTONDOWN) || !this.Visible || !this.IsHandleCreated)
				return false;
			System.Windows.Forms.Control target = System.Windows.Forms.Control.FromHandle(m.HWnd);
			if (target == null || target.FindForm() != this.FindForm())
				return false;
			// Ctrl: the message's key state or the keyboard's.
			bool control = (m.WParam.ToInt64() & MK_CONTROL) != 0 || (System.Windows.Forms.Control.ModifierKeys & System.Windows.Forms.Keys.Control) != 0;
			if (m.Msg == WM_MOUSEWHEEL)
			{
				if (!this.RectangleToScreen(this.ClientRectangle).Contains(System.Windows.Forms.Control.MousePosition) || !this.ZoomProperties.AllowZoomingWithMouseWheel || !control)
					return false;
				int notches = (short)((m.WParam.ToInt64() >> 16) & 0xFFFF) / 120;
				float max = this.ZoomProperties.MaxZoomFactor > 0 ? this.ZoomProperties.MaxZoomFactor : float.MaxValue;
				this.ZoomProperties.ZoomFactor = Math.Max(1f, Math.Min(max, (float)Math.Round(this.ZoomProperties.ZoomFactor + notches * 0.1f, 2)));
				return true;
			}
			// A press goes to the control under the pointer: the pan begins where that is the panel or its content.
			if (!this.ZoomProperties.AllowPanningWithMouse || !control || (target != this && !this.Contains(target)))
				return false;
			this.panFrom = PointerOf(m);
			this.panStart = new System.Drawing.Point(-this.ClientArea.AutoScrollPosition.X, -this.ClientArea.AutoScrollPosition.Y);
			this.Capture = true;
			return true;
		}

		/// <summary>The pointer's place on the screen that a mouse message gives (its control's client coordinates).</summary>
		private static System.Drawing.Point PointerOf(System.Windows.Forms.Message m)
		{
			System.Windows.Forms.Control control = System.Windows.Forms.Control.FromHandle(m.HWnd);
			long l = m.LParam.ToInt64();
			System.Drawing.Point at = new System.Drawing.Point((short)(l & 0xFFFF), (short)((l >> 16) & 0xFFFF));
			return control != null ? control.PointToScreen(at) : System.Windows.Forms.Control.MousePosition;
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

		/// <summary>The bounds each control of the content has at 100 % (kept while zoomed), and the zoom they now show.</summary>
		private readonly System.Collections.Generic.Dictionary<System.Windows.Forms.Control, System.Drawing.Rectangle> designedBounds = new System.Collections.Generic.Dictionary<System.Windows.Forms.Control, System.Drawing.Rectangle>();
		private float appliedFactor = 1f;

		/// <summary>The content's controls take their designed bounds times the zoom, and their font grows by it; the scroll position keeps
		/// its place in the content.</summary>
		private void ApplyZoom()
		{
			float factor = this.ZoomProperties.ZoomFactor, ratio = factor / this.appliedFactor;
			UltraPanelClientArea area = this.ClientArea;
			System.Drawing.Point scrolled = new System.Drawing.Point((int)(-area.AutoScrollPosition.X * ratio), (int)(-area.AutoScrollPosition.Y * ratio));
			area.AutoScrollPosition = System.Drawing.Point.Empty;
			area.SuspendLayout();
			foreach (System.Windows.Forms.Control child in area.Controls)
			{
				System.Drawing.Rectangle designed;
				if (!this.designedBounds.TryGetValue(child, out designed))
					this.designedBounds[child] = designed = child.Bounds;
				child.Bounds = new System.Drawing.Rectangle((int)Math.Round(designed.X * factor), (int)Math.Round(designed.Y * factor),
					(int)Math.Round(designed.Width * factor), (int)Math.Round(designed.Height * factor));
			}
			if (factor == 1f)
				this.designedBounds.Clear();
			System.Drawing.Font font = this.Font;
			area.Font = factor == 1f ? null : new System.Drawing.Font(font.FontFamily, font.Size * factor, font.Style);
			area.ResumeLayout(true);
			this.appliedFactor = factor;
			area.AutoScrollPosition = scrolled;
			area.Invalidate(true);
		}

		void ISupportInitialize.BeginInit() { }
		void ISupportInitialize.EndInit() { }
	}
}
