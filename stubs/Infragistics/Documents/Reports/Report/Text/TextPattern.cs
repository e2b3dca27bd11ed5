// Stand-in for the vendor control library (not its code): settings copied onto texts.
namespace Infragistics.Documents.Reports.Report.Text
{
	public class TextPattern
	{
		public Style Style { get; set; }
		public TextAlignment Alignment { get; set; }
		public Background Background { get; set; }
		public Borders Borders { get; set; }
		public Margins Margins { get; set; } = new Margins(0);
		public Paddings Paddings { get; set; } = new Paddings(0);
		public Indents Indents { get; set; } = new Indents();
		public Tabs Tabs { get; } = new Tabs();
		public float Interval { get; set; }

		/// <summary>Copies the pattern's settings onto the text.</summary>
		public void Apply(IText text)
		{
			if (this.Style != null)
				text.Style = this.Style;
			if (this.Alignment != null)
				text.Alignment = new TextAlignment(this.Alignment.Horizontal) { Vertical = this.Alignment.Vertical };
			if (this.Background != null)
				text.Background = this.Background;
			if (this.Borders != null)
				text.Borders = this.Borders;
			text.Margins = new Margins(0) { Left = this.Margins.Left, Top = this.Margins.Top, Right = this.Margins.Right, Bottom = this.Margins.Bottom };
			text.Paddings = new Paddings(this.Paddings.Left, this.Paddings.Right, this.Paddings.Top, this.Paddings.Bottom);
			text.Indents = new Indents { First = this.Indents.First, Left = this.Indents.Left, Top = this.Indents.Top, Right = this.Indents.Right, Bottom = this.Indents.Bottom };
			text.Interval = this.Interval;
		}
	}
}
