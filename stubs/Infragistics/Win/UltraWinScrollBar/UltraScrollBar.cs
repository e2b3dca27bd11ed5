// Stand-in for the vendor control library (not its code): a styled horizontal scroll bar.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinScrollBar
{
	public class UltraScrollBar : HScrollBar, System.ComponentModel.ISupportInitialize
	{
		/// <summary>The size the scroll bar takes when it is not sized automatically.</summary>
		public Size NonAutoSize { get; set; }
		private ScrollBarViewStyle viewStyle;
		private UIElementButtonStyle buttonStyle;

		/// <summary>The bar's look: each style its own track and thumb colours (StyleLook).</summary>
		public ScrollBarViewStyle ViewStyle
		{
			get { return this.viewStyle; }
			set { this.viewStyle = value; this.Invalidate(); }
		}

		/// <summary>The look of the bar's arrow buttons (StyleLook).</summary>
		public UIElementButtonStyle ButtonStyle
		{
			get { return this.buttonStyle; }
			set { this.buttonStyle = value; this.Invalidate(); }
		}

		/// <summary>A view or button style other than Default draws the bar in its look over Mono's.</summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			StyleLook.PaintScrollBar(e.Graphics, this, this.viewStyle, this.buttonStyle);
		}

		protected override void OnValueChanged(System.EventArgs e)
		{
			base.OnValueChanged(e);
			this.Invalidate();
		}
		public DefaultableBoolean UseOsThemes { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
