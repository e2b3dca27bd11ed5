// Stand-in for the vendor control library (not its code): an element that shows a text.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
	public class TextUIElement : TextUIElementBase
	{
		public TextUIElement(UIElement parent, string text)
			: base(parent)
		{
			this.Text = text;
		}

		public string Text { get; set; }
		public HAlign TextHAlign { get; set; }
		public VAlign TextVAlign { get; set; }
		public bool MultiLine { get; set; }
		public bool WrapText { get; set; }

		/// <summary>The space left free inside the element's rectangle on each side.</summary>
		public Size Padding { get; set; }

		/// <summary>The text in the control's font, placed by the alignments.</summary>
		protected override void DrawForeground(ref UIElementDrawParams drawParams)
		{
			Control control = this.Control;
			Font font = control != null ? control.Font : SystemFonts.DefaultFont;
			Color color = drawParams.AppearanceData.ForeColor.IsEmpty ? (control != null ? control.ForeColor : SystemColors.ControlText) : drawParams.AppearanceData.ForeColor;
			TextFormatFlags flags = TextFormatFlags.NoPrefix | TextFormatFlags.EndEllipsis | (this.MultiLine ? (this.WrapText ? TextFormatFlags.WordBreak : 0) : TextFormatFlags.SingleLine);
			flags |= this.TextHAlign == HAlign.Right ? TextFormatFlags.Right : this.TextHAlign == HAlign.Center ? TextFormatFlags.HorizontalCenter : TextFormatFlags.Left;
			flags |= this.TextVAlign == VAlign.Top ? TextFormatFlags.Top : this.TextVAlign == VAlign.Bottom ? TextFormatFlags.Bottom : TextFormatFlags.VerticalCenter;
			Rectangle rect = Rectangle.Inflate(this.Rect, -this.Padding.Width, -this.Padding.Height);
			TextRenderer.DrawText(drawParams.Graphics, this.Text ?? string.Empty, font, rect, color, flags);
		}
	}
}
