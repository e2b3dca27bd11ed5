// Stand-in for the vendor control library (not its code): the base of button elements; a click on one raises ElementClick.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
	public abstract class ButtonUIElementBase : UIElement
	{
		protected ButtonUIElementBase(UIElement parent)
			: base(parent)
		{
		}

		/// <summary>Raised when the button is clicked (pressed and released on it).</summary>
		public event UIElementEventHandler ElementClick;

		/// <summary>Raises ElementClick, as a click of the control on the button does.</summary>
		internal void OnElementClick()
		{
			if (this.ElementClick != null)
				this.ElementClick(this, new UIElementEventArgs(this));
		}

		/// <summary>What a click of the control on the element does: raises ElementClick (a check box first moves its state on).</summary>
		internal virtual void OnClick()
		{
			this.OnElementClick();
		}

		/// <summary>Drawn as a plain push button.</summary>
		internal virtual void Draw(Graphics graphics, Font font)
		{
			ControlPaint.DrawButton(graphics, this.Rect, ButtonState.Normal);
		}
	}
}
