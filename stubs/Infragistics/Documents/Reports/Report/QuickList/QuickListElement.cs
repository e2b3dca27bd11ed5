// Stand-in for the vendor control library (not its code): a list of plain text items.
namespace Infragistics.Documents.Reports.Report.QuickList
{
	internal class QuickListElement : List.ListElement, IQuickList
	{
		/// <summary>The font of the items added after it.</summary>
		public Infragistics.Documents.Reports.Graphics.Font Font { get; set; }

		public void AddItem(string text)
		{
			Text.IText item = this.AddItem().AddText();
			if (this.Font != null)
				item.Style = new Text.Style(this.Font, null);
			item.AddContent(text);
		}
	}
}
