// Stand-in for the vendor control library (not its code): a cell of a quick table.
namespace Infragistics.Documents.Reports.Report.QuickTable
{
	internal class QuickCellElement : Table.TableCellElement, ITextCell, IImageCell
	{
		private Infragistics.Documents.Reports.Graphics.Font font;
		private Infragistics.Documents.Reports.Graphics.Brush brush;

		public QuickCellElement()
		{
			this.Text = (Text.TextElement)this.AddText();
		}

		internal Text.TextElement Text { get; private set; }

		public Infragistics.Documents.Reports.Graphics.Font Font
		{
			get { return this.font; }
			set { this.font = value; this.Text.Style = new Text.Style(this.font, this.brush); }
		}

		public Infragistics.Documents.Reports.Graphics.Brush Brush
		{
			get { return this.brush; }
			set { this.brush = value; this.Text.Style = new Text.Style(this.font, this.brush); }
		}

		TextAlignment ITextCell.Alignment
		{
			get { return this.Text.Alignment; }
			set { this.Text.Alignment = value; }
		}

		public int ColSpan { get; set; } = 1;
	}
}
