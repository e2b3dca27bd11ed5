// Stand-in for the vendor control library (not its code): the base of button elements that show a text.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
	public abstract class ButtonWithTextUIElementBase : ButtonUIElementBase
	{
		protected ButtonWithTextUIElementBase(UIElement parent)
			: base(parent)
		{
		}

		public string Text { get; set; }

		internal override void Draw(Graphics graphics, Font font)
		{
			base.Draw(graphics, font);
			TextRenderer.DrawText(graphics, this.Text, font, this.Rect, SystemColors.ControlText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
		}
	}
}
