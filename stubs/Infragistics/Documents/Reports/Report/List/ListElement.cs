// Stand-in for the vendor control library (not its code): a list of a report.
namespace Infragistics.Documents.Reports.Report.List
{
	internal class ListElement : ContainerElement, IList
	{
		public float Interval { get; set; }
		public Bullets Bullets { get; set; } = new Bullets();

		public IListItem AddItem()
		{
			return this.Add(new ListItemElement());
		}

		public void ApplyPattern(ListPattern pattern)
		{
			this.Interval = pattern.Interval;
			this.Bullets = new Bullets(pattern.Bullets.Type) { Template = pattern.Bullets.Template, Indent = pattern.Bullets.Indent, OffsetX = pattern.Bullets.OffsetX, Style = pattern.Bullets.Style };
		}
	}
}
