// Stand-in for the web browser ActiveX control's wrapper (AxSHDocVw, not its code): a plain control; navigating records the address, shows it and reports the navigation as complete (no page is fetched or drawn).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace AxSHDocVw
{
	public class AxWebBrowser : Control, ISupportInitialize
	{
		public event DWebBrowserEvents2_NavigateComplete2EventHandler NavigateComplete2;

		public AxWebBrowser()
		{
			this.BackColor = SystemColors.Window;
		}

		public ContainerControl ContainingControl { get; set; }

		/// <summary>The control's saved state (kept as given).</summary>
		public AxHost.State OcxState { get; set; }

		/// <summary>The address of the last navigation, or an empty text.</summary>
		public string LocationURL { get; private set; } = string.Empty;

		/// <summary>Records the address and raises NavigateComplete2 for it; the optional arguments are not used.</summary>
		public void Navigate(string URL, ref object Flags, ref object TargetFrameName, ref object PostData, ref object Headers)
		{
			this.LocationURL = URL ?? string.Empty;
			this.Invalidate();
			DWebBrowserEvents2_NavigateComplete2EventHandler handler = this.NavigateComplete2;
			if (handler != null)
				handler(this, new DWebBrowserEvents2_NavigateComplete2Event(this, this.LocationURL));
		}

		public void Navigate(string URL)
		{
			object empty = System.Reflection.Missing.Value;
			this.Navigate(URL, ref empty, ref empty, ref empty, ref empty);
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			if (this.LocationURL.Length > 0)
				TextRenderer.DrawText(e.Graphics, this.LocationURL, this.Font, Rectangle.Inflate(this.ClientRectangle, -4, -4), SystemColors.GrayText,
					TextFormatFlags.Left | TextFormatFlags.Top | TextFormatFlags.WordBreak | TextFormatFlags.NoPrefix);
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
