// Stand-in for the vendor control library (not its code): a text in one font and brush.
namespace Infragistics.Documents.Reports.Report.QuickText
{
	internal class QuickTextElement : Text.TextElement, IQuickText
	{
		private Infragistics.Documents.Reports.Graphics.Font font;
		private Infragistics.Documents.Reports.Graphics.Brush brush;

		public Infragistics.Documents.Reports.Graphics.Font Font
		{
			get { return this.font; }
			set { this.font = value; this.Style = new Text.Style(this.font, this.brush); }
		}

		public Infragistics.Documents.Reports.Graphics.Brush Brush
		{
			get { return this.brush; }
			set { this.brush = value; this.Style = new Text.Style(this.font, this.brush); }
		}
	}
}
