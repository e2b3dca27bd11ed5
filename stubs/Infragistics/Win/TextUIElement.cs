// Stand-in for the vendor control library (not its code): an element that shows a text.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
	public class TextUIElement : UIElement
	{
		public TextUIElement(UIElement parent, string text)
			: base(parent)
		{
			this.Text = text;
		}

		public string Text { get; set; }
		public HAlign TextHAlign { get; set; }
		public VAlign TextVAlign { get; set; }

		/// <summary>The text in the control's font, placed by the alignments.</summary>
		protected override void DrawForeground(ref UIElementDrawParams drawParams)
		{
			Control control = this.Control;
			Font font = control != null ? control.Font : SystemFonts.DefaultFont;
			Color color = drawParams.AppearanceData.ForeColor.IsEmpty ? (control != null ? control.ForeColor : SystemColors.ControlText) : drawParams.AppearanceData.ForeColor;
			TextFormatFlags flags = TextFormatFlags.NoPrefix | TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine;
			flags |= this.TextHAlign == HAlign.Right ? TextFormatFlags.Right : this.TextHAlign == HAlign.Center ? TextFormatFlags.HorizontalCenter : TextFormatFlags.Left;
			flags |= this.TextVAlign == VAlign.Top ? TextFormatFlags.Top : this.TextVAlign == VAlign.Bottom ? TextFormatFlags.Bottom : TextFormatFlags.VerticalCenter;
			TextRenderer.DrawText(drawParams.Graphics, this.Text ?? string.Empty, font, this.Rect, color, flags);
		}
	}
}
