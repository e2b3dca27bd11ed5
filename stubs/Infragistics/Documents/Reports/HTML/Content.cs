// Stand-in for the vendor control library (not its code): a run of HTML text.
namespace Infragistics.Documents.Reports.HTML
{
	public class Content : Element
	{
		public Content(string text)
			: base(ElementType.Content)
		{
			this.Text = text;
		}

		public string Text { get; private set; }
	}
}
