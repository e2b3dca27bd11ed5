// Stand-in for the vendor control library (not its code): the element of a grid header (its caption text inside); made with a text, a header face of its own (drawn by hosts such as an editor's element).
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public class HeaderUIElement : HeaderUIElementBase
	{
		private readonly HeaderBase header;
		private string text;

		public HeaderUIElement(UIElement parent, HeaderBase header)
			: base(parent)
		{
			this.header = header;
			this.PrimaryContext = header;
		}

		/// <summary>A header face showing the text (no grid header behind it).</summary>
		public HeaderUIElement(UIElement parent, string text)
			: base(parent)
		{
			this.text = text;
		}

		public HeaderBase Header
		{
			get { return this.header; }
		}

		/// <summary>The text given, else the grid header's caption.</summary>
		public string Text
		{
			get { return this.text ?? (this.header != null ? this.header.Caption : null); }
			set { this.text = value; }
		}

		public override Infragistics.Shared.ISelectableItem SelectableItem
		{
			get { return this.header; }
		}

		public override UIElementBorderStyle BorderStyle
		{
			get { return this.header == null ? UIElementBorderStyle.Solid : base.BorderStyle; }
		}

		/// <summary>The caption's text element fills a grid header.</summary>
		protected override void PositionChildElements()
		{
			if (this.header == null)
			{
				this.ChildElements.Clear();
				return;
			}
			TextUIElement text = (TextUIElement)ExtractExistingElement(this.childElementsCollection, typeof(TextUIElement), true) ?? new TextUIElement(this, this.header.Caption);
			text.Text = this.header.Caption;
			text.Rect = this.Rect;
			this.ChildElements.Clear();
			this.ChildElements.Add(text);
		}

		protected override void InitAppearance(ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
			if ((requestedProps & AppearancePropFlags.BackColor) != 0)
			{
				appearance.BackColor = SystemColors.Control;
				requestedProps &= ~AppearancePropFlags.BackColor;
			}
			if (appearance.ForeColor.IsEmpty)
				appearance.ForeColor = SystemColors.ControlText;
		}

		/// <summary>A header made with a text draws it centred.</summary>
		protected override void DrawForeground(ref UIElementDrawParams drawParams)
		{
			if (this.header != null)
				return;
			Control control = this.Control;
			TextRenderer.DrawText(drawParams.Graphics, this.Text ?? string.Empty, control != null ? control.Font : SystemFonts.DefaultFont, this.Rect, drawParams.AppearanceData.ForeColor,
				TextFormatFlags.NoPrefix | TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine | TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
		}
	}
}
