// Stand-in for the vendor control library (not its code): a check box element (e.g. one a creation filter puts in a grid header); a click moves its check state on and raises ElementClick.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
	public class CheckBoxUIElement : ButtonUIElementBase
	{
		public CheckBoxUIElement(UIElement parent)
			: base(parent)
		{
		}

		public CheckState CheckState { get; set; }

		public Appearance Appearance { get; set; }

		/// <summary>The size of the check box glyph.</summary>
		public Size CheckSize
		{
			get { return new Size(13, 13); }
		}

		/// <summary>A click checks an unchecked or indeterminate box and unchecks a checked one, then raises ElementClick.</summary>
		internal override void OnClick()
		{
			this.CheckState = this.CheckState == CheckState.Checked ? CheckState.Unchecked : CheckState.Checked;
			base.OnClick();
		}

		internal override void Draw(Graphics graphics, Font font)
		{
			ControlPaint.DrawCheckBox(graphics, this.Rect, this.CheckState == CheckState.Checked ? ButtonState.Checked : this.CheckState == CheckState.Indeterminate ? ButtonState.Checked | ButtonState.Inactive : ButtonState.Normal);
		}
	}
}
